Partial Public Class FRMDKSESC
    Inherits FRM__CHIL

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public WithEvents cmdSeleziona As SytaVan.NTSButton
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents pnfiltri As SytaVan.NTSPanel
    Public WithEvents lbAdatascad As SytaVan.NTSLabel
    Public WithEvents lbDadatascad As SytaVan.NTSLabel
    Public WithEvents lbAconto As SytaVan.NTSLabel
    Public WithEvents lbDaconto As SytaVan.NTSLabel
    Public WithEvents edDatScadA As SytaVan.NTSTextBoxData
    Public WithEvents edDatScadDa As SytaVan.NTSTextBoxData
    Public WithEvents edContoA As SytaVan.NTSTextBoxNum
    Public WithEvents edContoDa As SytaVan.NTSTextBoxNum
    Public WithEvents pnTop As SytaVan.NTSPanel
    Public WithEvents lbTipodoc As SytaVan.NTSLabel
    Public WithEvents lbSaldato As SytaVan.NTSLabel
    Public WithEvents cbTiposcad As SytaVan.NTSComboBox
    Public WithEvents cbSaldato As SytaVan.NTSComboBox
    Public WithEvents cmdFxan As SytaVan.NTSButton
    Public WithEvents edContropA As SytaVan.NTSTextBoxNum
    Public WithEvents edContropDa As SytaVan.NTSTextBoxNum
    Public WithEvents lbAcontrop As SytaVan.NTSLabel
    Public WithEvents lbDacontrop As SytaVan.NTSLabel
    Public WithEvents edBancaA As SytaVan.NTSTextBoxNum
    Public WithEvents edBancaDa As SytaVan.NTSTextBoxNum
    Public WithEvents lbBancaA As SytaVan.NTSLabel
    Public WithEvents lbBancaDa As SytaVan.NTSLabel
    Public WithEvents edCodpagaA As SytaVan.NTSTextBoxNum
    Public WithEvents edCodpagaDa As SytaVan.NTSTextBoxNum
    Public WithEvents lbCodpagaA As SytaVan.NTSLabel
    Public WithEvents lbCodpagaDa As SytaVan.NTSLabel
    Public WithEvents ckCodincdiff As SytaVan.NTSCheckBox
    Private components As System.ComponentModel.IContainer

    Public Overridable Sub InitializeComponent()
        Me.cmdSeleziona = New SytaVan.NTSButton
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.pnfiltri = New SytaVan.NTSPanel
        Me.edCodpagaA = New SytaVan.NTSTextBoxNum
        Me.edCodpagaDa = New SytaVan.NTSTextBoxNum
        Me.lbCodpagaA = New SytaVan.NTSLabel
        Me.lbCodpagaDa = New SytaVan.NTSLabel
        Me.edBancaA = New SytaVan.NTSTextBoxNum
        Me.edBancaDa = New SytaVan.NTSTextBoxNum
        Me.lbBancaA = New SytaVan.NTSLabel
        Me.lbBancaDa = New SytaVan.NTSLabel
        Me.edContropA = New SytaVan.NTSTextBoxNum
        Me.edContropDa = New SytaVan.NTSTextBoxNum
        Me.lbAcontrop = New SytaVan.NTSLabel
        Me.lbDacontrop = New SytaVan.NTSLabel
        Me.cmdFxan = New SytaVan.NTSButton
        Me.lbTipodoc = New SytaVan.NTSLabel
        Me.cbSaldato = New SytaVan.NTSComboBox
        Me.cbTiposcad = New SytaVan.NTSComboBox
        Me.lbSaldato = New SytaVan.NTSLabel
        Me.edDatScadA = New SytaVan.NTSTextBoxData
        Me.edDatScadDa = New SytaVan.NTSTextBoxData
        Me.edContoA = New SytaVan.NTSTextBoxNum
        Me.edContoDa = New SytaVan.NTSTextBoxNum
        Me.lbAdatascad = New SytaVan.NTSLabel
        Me.lbDadatascad = New SytaVan.NTSLabel
        Me.lbAconto = New SytaVan.NTSLabel
        Me.lbDaconto = New SytaVan.NTSLabel
        Me.pnTop = New SytaVan.NTSPanel
        Me.ckCodincdiff = New SytaVan.NTSCheckBox
        CType(Me.pnfiltri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnfiltri.SuspendLayout()
        CType(Me.edCodpagaA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodpagaDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBancaA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBancaDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edContropA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edContropDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbSaldato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTiposcad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatScadA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatScadDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edContoA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edContoDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        CType(Me.ckCodincdiff.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmPopup
        '
        Me.frmPopup.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.frmPopup.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmPopup.Appearance.Options.UseBackColor = True
        Me.frmPopup.Appearance.Options.UseImage = True
        '
        'frmAuto
        '
        Me.frmAuto.Appearance.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.frmAuto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmAuto.Appearance.Options.UseBackColor = True
        Me.frmAuto.Appearance.Options.UseImage = True
        '
        'cmdSeleziona
        '
        Me.cmdSeleziona.ImageText = ""
        Me.cmdSeleziona.Location = New System.Drawing.Point(373, 168)
        Me.cmdSeleziona.Name = "cmdSeleziona"
        Me.cmdSeleziona.Size = New System.Drawing.Size(79, 24)
        Me.cmdSeleziona.TabIndex = 2
        Me.cmdSeleziona.Text = "&Seleziona"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(373, 196)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(79, 24)
        Me.cmdAnnulla.TabIndex = 3
        Me.cmdAnnulla.Text = "&Annulla"
        '
        'pnfiltri
        '
        Me.pnfiltri.AllowDrop = True
        Me.pnfiltri.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnfiltri.Appearance.Options.UseBackColor = True
        Me.pnfiltri.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnfiltri.Controls.Add(Me.ckCodincdiff)
        Me.pnfiltri.Controls.Add(Me.edCodpagaA)
        Me.pnfiltri.Controls.Add(Me.edCodpagaDa)
        Me.pnfiltri.Controls.Add(Me.lbCodpagaA)
        Me.pnfiltri.Controls.Add(Me.lbCodpagaDa)
        Me.pnfiltri.Controls.Add(Me.edBancaA)
        Me.pnfiltri.Controls.Add(Me.edBancaDa)
        Me.pnfiltri.Controls.Add(Me.lbBancaA)
        Me.pnfiltri.Controls.Add(Me.lbBancaDa)
        Me.pnfiltri.Controls.Add(Me.edContropA)
        Me.pnfiltri.Controls.Add(Me.edContropDa)
        Me.pnfiltri.Controls.Add(Me.lbAcontrop)
        Me.pnfiltri.Controls.Add(Me.lbDacontrop)
        Me.pnfiltri.Controls.Add(Me.cmdFxan)
        Me.pnfiltri.Controls.Add(Me.lbTipodoc)
        Me.pnfiltri.Controls.Add(Me.cbSaldato)
        Me.pnfiltri.Controls.Add(Me.cbTiposcad)
        Me.pnfiltri.Controls.Add(Me.lbSaldato)
        Me.pnfiltri.Controls.Add(Me.edDatScadA)
        Me.pnfiltri.Controls.Add(Me.edDatScadDa)
        Me.pnfiltri.Controls.Add(Me.edContoA)
        Me.pnfiltri.Controls.Add(Me.edContoDa)
        Me.pnfiltri.Controls.Add(Me.lbAdatascad)
        Me.pnfiltri.Controls.Add(Me.lbDadatascad)
        Me.pnfiltri.Controls.Add(Me.lbAconto)
        Me.pnfiltri.Controls.Add(Me.lbDaconto)
        Me.pnfiltri.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnfiltri.Location = New System.Drawing.Point(3, 0)
        Me.pnfiltri.Name = "pnfiltri"
        Me.pnfiltri.Size = New System.Drawing.Size(356, 229)
        Me.pnfiltri.TabIndex = 4
        '
        'edCodpagaA
        '
        Me.edCodpagaA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodpagaA.EditValue = "9999"
        Me.edCodpagaA.Location = New System.Drawing.Point(256, 138)
        Me.edCodpagaA.Name = "edCodpagaA"
        Me.edCodpagaA.NTSDbField = ""
        Me.edCodpagaA.NTSFormat = "0"
        Me.edCodpagaA.NTSForzaVisZoom = False
        Me.edCodpagaA.NTSOldValue = "9999"
        Me.edCodpagaA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edCodpagaA.Properties.Appearance.Options.UseBackColor = True
        Me.edCodpagaA.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodpagaA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodpagaA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodpagaA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodpagaA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodpagaA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodpagaA.Size = New System.Drawing.Size(84, 20)
        Me.edCodpagaA.TabIndex = 72
        '
        'edCodpagaDa
        '
        Me.edCodpagaDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodpagaDa.EditValue = "0"
        Me.edCodpagaDa.Location = New System.Drawing.Point(91, 138)
        Me.edCodpagaDa.Name = "edCodpagaDa"
        Me.edCodpagaDa.NTSDbField = ""
        Me.edCodpagaDa.NTSFormat = "0"
        Me.edCodpagaDa.NTSForzaVisZoom = False
        Me.edCodpagaDa.NTSOldValue = ""
        Me.edCodpagaDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edCodpagaDa.Properties.Appearance.Options.UseBackColor = True
        Me.edCodpagaDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodpagaDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodpagaDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodpagaDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodpagaDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodpagaDa.Properties.MaxLength = 65536
        Me.edCodpagaDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodpagaDa.Size = New System.Drawing.Size(84, 20)
        Me.edCodpagaDa.TabIndex = 71
        '
        'lbCodpagaA
        '
        Me.lbCodpagaA.AutoSize = True
        Me.lbCodpagaA.BackColor = System.Drawing.Color.Transparent
        Me.lbCodpagaA.Location = New System.Drawing.Point(182, 141)
        Me.lbCodpagaA.Name = "lbCodpagaA"
        Me.lbCodpagaA.NTSDbField = ""
        Me.lbCodpagaA.Size = New System.Drawing.Size(77, 13)
        Me.lbCodpagaA.TabIndex = 70
        Me.lbCodpagaA.Text = "A cod. pagam."
        Me.lbCodpagaA.Tooltip = ""
        Me.lbCodpagaA.UseMnemonic = False
        '
        'lbCodpagaDa
        '
        Me.lbCodpagaDa.AutoSize = True
        Me.lbCodpagaDa.BackColor = System.Drawing.Color.Transparent
        Me.lbCodpagaDa.Location = New System.Drawing.Point(10, 141)
        Me.lbCodpagaDa.Name = "lbCodpagaDa"
        Me.lbCodpagaDa.NTSDbField = ""
        Me.lbCodpagaDa.Size = New System.Drawing.Size(83, 13)
        Me.lbCodpagaDa.TabIndex = 69
        Me.lbCodpagaDa.Text = "Da cod. pagam."
        Me.lbCodpagaDa.Tooltip = ""
        Me.lbCodpagaDa.UseMnemonic = False
        '
        'edBancaA
        '
        Me.edBancaA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edBancaA.EditValue = "9999"
        Me.edBancaA.Location = New System.Drawing.Point(256, 112)
        Me.edBancaA.Name = "edBancaA"
        Me.edBancaA.NTSDbField = ""
        Me.edBancaA.NTSFormat = "0"
        Me.edBancaA.NTSForzaVisZoom = False
        Me.edBancaA.NTSOldValue = "9999"
        Me.edBancaA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edBancaA.Properties.Appearance.Options.UseBackColor = True
        Me.edBancaA.Properties.Appearance.Options.UseTextOptions = True
        Me.edBancaA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edBancaA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edBancaA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edBancaA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edBancaA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edBancaA.Size = New System.Drawing.Size(84, 20)
        Me.edBancaA.TabIndex = 68
        '
        'edBancaDa
        '
        Me.edBancaDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edBancaDa.EditValue = "0"
        Me.edBancaDa.Location = New System.Drawing.Point(91, 112)
        Me.edBancaDa.Name = "edBancaDa"
        Me.edBancaDa.NTSDbField = ""
        Me.edBancaDa.NTSFormat = "0"
        Me.edBancaDa.NTSForzaVisZoom = False
        Me.edBancaDa.NTSOldValue = ""
        Me.edBancaDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edBancaDa.Properties.Appearance.Options.UseBackColor = True
        Me.edBancaDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edBancaDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edBancaDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edBancaDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edBancaDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edBancaDa.Properties.MaxLength = 65536
        Me.edBancaDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edBancaDa.Size = New System.Drawing.Size(84, 20)
        Me.edBancaDa.TabIndex = 67
        '
        'lbBancaA
        '
        Me.lbBancaA.AutoSize = True
        Me.lbBancaA.BackColor = System.Drawing.Color.Transparent
        Me.lbBancaA.Location = New System.Drawing.Point(182, 115)
        Me.lbBancaA.Name = "lbBancaA"
        Me.lbBancaA.NTSDbField = ""
        Me.lbBancaA.Size = New System.Drawing.Size(46, 13)
        Me.lbBancaA.TabIndex = 66
        Me.lbBancaA.Text = "A banca"
        Me.lbBancaA.Tooltip = ""
        Me.lbBancaA.UseMnemonic = False
        '
        'lbBancaDa
        '
        Me.lbBancaDa.AutoSize = True
        Me.lbBancaDa.BackColor = System.Drawing.Color.Transparent
        Me.lbBancaDa.Location = New System.Drawing.Point(10, 115)
        Me.lbBancaDa.Name = "lbBancaDa"
        Me.lbBancaDa.NTSDbField = ""
        Me.lbBancaDa.Size = New System.Drawing.Size(52, 13)
        Me.lbBancaDa.TabIndex = 65
        Me.lbBancaDa.Text = "Da banca"
        Me.lbBancaDa.Tooltip = ""
        Me.lbBancaDa.UseMnemonic = False
        '
        'edContropA
        '
        Me.edContropA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edContropA.EditValue = "999999999"
        Me.edContropA.Location = New System.Drawing.Point(256, 86)
        Me.edContropA.Name = "edContropA"
        Me.edContropA.NTSDbField = ""
        Me.edContropA.NTSFormat = "0"
        Me.edContropA.NTSForzaVisZoom = False
        Me.edContropA.NTSOldValue = "999999999"
        Me.edContropA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edContropA.Properties.Appearance.Options.UseBackColor = True
        Me.edContropA.Properties.Appearance.Options.UseTextOptions = True
        Me.edContropA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edContropA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edContropA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edContropA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edContropA.Properties.MaxLength = 65536
        Me.edContropA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edContropA.Size = New System.Drawing.Size(84, 20)
        Me.edContropA.TabIndex = 64
        '
        'edContropDa
        '
        Me.edContropDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edContropDa.EditValue = "0"
        Me.edContropDa.Location = New System.Drawing.Point(91, 86)
        Me.edContropDa.Name = "edContropDa"
        Me.edContropDa.NTSDbField = ""
        Me.edContropDa.NTSFormat = "0"
        Me.edContropDa.NTSForzaVisZoom = False
        Me.edContropDa.NTSOldValue = ""
        Me.edContropDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edContropDa.Properties.Appearance.Options.UseBackColor = True
        Me.edContropDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edContropDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edContropDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edContropDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edContropDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edContropDa.Properties.MaxLength = 65536
        Me.edContropDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edContropDa.Size = New System.Drawing.Size(84, 20)
        Me.edContropDa.TabIndex = 63
        '
        'lbAcontrop
        '
        Me.lbAcontrop.AutoSize = True
        Me.lbAcontrop.BackColor = System.Drawing.Color.Transparent
        Me.lbAcontrop.Location = New System.Drawing.Point(182, 89)
        Me.lbAcontrop.Name = "lbAcontrop"
        Me.lbAcontrop.NTSDbField = ""
        Me.lbAcontrop.Size = New System.Drawing.Size(58, 13)
        Me.lbAcontrop.TabIndex = 62
        Me.lbAcontrop.Text = "A controp."
        Me.lbAcontrop.Tooltip = ""
        Me.lbAcontrop.UseMnemonic = False
        '
        'lbDacontrop
        '
        Me.lbDacontrop.AutoSize = True
        Me.lbDacontrop.BackColor = System.Drawing.Color.Transparent
        Me.lbDacontrop.Location = New System.Drawing.Point(10, 89)
        Me.lbDacontrop.Name = "lbDacontrop"
        Me.lbDacontrop.NTSDbField = ""
        Me.lbDacontrop.Size = New System.Drawing.Size(64, 13)
        Me.lbDacontrop.TabIndex = 61
        Me.lbDacontrop.Text = "Da controp."
        Me.lbDacontrop.Tooltip = ""
        Me.lbDacontrop.UseMnemonic = False
        '
        'cmdFxan
        '
        Me.cmdFxan.ImageText = ""
        Me.cmdFxan.Location = New System.Drawing.Point(256, 196)
        Me.cmdFxan.Name = "cmdFxan"
        Me.cmdFxan.Size = New System.Drawing.Size(84, 24)
        Me.cmdFxan.TabIndex = 60
        Me.cmdFxan.Text = "Filtri cli/forn"
        '
        'lbTipodoc
        '
        Me.lbTipodoc.AutoSize = True
        Me.lbTipodoc.BackColor = System.Drawing.Color.Transparent
        Me.lbTipodoc.Location = New System.Drawing.Point(182, 63)
        Me.lbTipodoc.Name = "lbTipodoc"
        Me.lbTipodoc.NTSDbField = ""
        Me.lbTipodoc.Size = New System.Drawing.Size(71, 13)
        Me.lbTipodoc.TabIndex = 57
        Me.lbTipodoc.Text = "Tipi scadenza"
        Me.lbTipodoc.Tooltip = ""
        Me.lbTipodoc.UseMnemonic = False
        '
        'cbSaldato
        '
        Me.cbSaldato.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbSaldato.DataSource = Nothing
        Me.cbSaldato.DisplayMember = ""
        Me.cbSaldato.Location = New System.Drawing.Point(91, 60)
        Me.cbSaldato.Name = "cbSaldato"
        Me.cbSaldato.NTSDbField = ""
        Me.cbSaldato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbSaldato.Properties.DropDownRows = 30
        Me.cbSaldato.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbSaldato.SelectedValue = ""
        Me.cbSaldato.Size = New System.Drawing.Size(84, 20)
        Me.cbSaldato.TabIndex = 56
        Me.cbSaldato.ValueMember = ""
        '
        'cbTiposcad
        '
        Me.cbTiposcad.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbTiposcad.DataSource = Nothing
        Me.cbTiposcad.DisplayMember = ""
        Me.cbTiposcad.Location = New System.Drawing.Point(256, 60)
        Me.cbTiposcad.Name = "cbTiposcad"
        Me.cbTiposcad.NTSDbField = ""
        Me.cbTiposcad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTiposcad.Properties.DropDownRows = 30
        Me.cbTiposcad.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbTiposcad.SelectedValue = ""
        Me.cbTiposcad.Size = New System.Drawing.Size(84, 20)
        Me.cbTiposcad.TabIndex = 58
        Me.cbTiposcad.ValueMember = ""
        '
        'lbSaldato
        '
        Me.lbSaldato.AutoSize = True
        Me.lbSaldato.BackColor = System.Drawing.Color.Transparent
        Me.lbSaldato.Location = New System.Drawing.Point(10, 63)
        Me.lbSaldato.Name = "lbSaldato"
        Me.lbSaldato.NTSDbField = ""
        Me.lbSaldato.Size = New System.Drawing.Size(43, 13)
        Me.lbSaldato.TabIndex = 55
        Me.lbSaldato.Text = "Saldato"
        Me.lbSaldato.Tooltip = ""
        Me.lbSaldato.UseMnemonic = False
        '
        'edDatScadA
        '
        Me.edDatScadA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatScadA.Location = New System.Drawing.Point(256, 34)
        Me.edDatScadA.Name = "edDatScadA"
        Me.edDatScadA.NTSDbField = ""
        Me.edDatScadA.NTSForzaVisZoom = False
        Me.edDatScadA.NTSOldValue = ""
        Me.edDatScadA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDatScadA.Properties.Appearance.Options.UseBackColor = True
        Me.edDatScadA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatScadA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatScadA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDatScadA.Properties.MaxLength = 65536
        Me.edDatScadA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatScadA.Size = New System.Drawing.Size(84, 20)
        Me.edDatScadA.TabIndex = 48
        '
        'edDatScadDa
        '
        Me.edDatScadDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatScadDa.Location = New System.Drawing.Point(91, 34)
        Me.edDatScadDa.Name = "edDatScadDa"
        Me.edDatScadDa.NTSDbField = ""
        Me.edDatScadDa.NTSForzaVisZoom = False
        Me.edDatScadDa.NTSOldValue = ""
        Me.edDatScadDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDatScadDa.Properties.Appearance.Options.UseBackColor = True
        Me.edDatScadDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatScadDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatScadDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDatScadDa.Properties.MaxLength = 65536
        Me.edDatScadDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatScadDa.Size = New System.Drawing.Size(84, 20)
        Me.edDatScadDa.TabIndex = 47
        '
        'edContoA
        '
        Me.edContoA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edContoA.EditValue = "999999999"
        Me.edContoA.Location = New System.Drawing.Point(256, 8)
        Me.edContoA.Name = "edContoA"
        Me.edContoA.NTSDbField = ""
        Me.edContoA.NTSFormat = "0"
        Me.edContoA.NTSForzaVisZoom = False
        Me.edContoA.NTSOldValue = "999999999"
        Me.edContoA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edContoA.Properties.Appearance.Options.UseBackColor = True
        Me.edContoA.Properties.Appearance.Options.UseTextOptions = True
        Me.edContoA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edContoA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edContoA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edContoA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edContoA.Properties.MaxLength = 65536
        Me.edContoA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edContoA.Size = New System.Drawing.Size(84, 20)
        Me.edContoA.TabIndex = 46
        '
        'edContoDa
        '
        Me.edContoDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edContoDa.EditValue = "0"
        Me.edContoDa.Location = New System.Drawing.Point(91, 8)
        Me.edContoDa.Name = "edContoDa"
        Me.edContoDa.NTSDbField = ""
        Me.edContoDa.NTSFormat = "0"
        Me.edContoDa.NTSForzaVisZoom = False
        Me.edContoDa.NTSOldValue = ""
        Me.edContoDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edContoDa.Properties.Appearance.Options.UseBackColor = True
        Me.edContoDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edContoDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edContoDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edContoDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edContoDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edContoDa.Properties.MaxLength = 65536
        Me.edContoDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edContoDa.Size = New System.Drawing.Size(84, 20)
        Me.edContoDa.TabIndex = 45
        '
        'lbAdatascad
        '
        Me.lbAdatascad.AutoSize = True
        Me.lbAdatascad.BackColor = System.Drawing.Color.Transparent
        Me.lbAdatascad.Location = New System.Drawing.Point(182, 37)
        Me.lbAdatascad.Name = "lbAdatascad"
        Me.lbAdatascad.NTSDbField = ""
        Me.lbAdatascad.Size = New System.Drawing.Size(68, 13)
        Me.lbAdatascad.TabIndex = 11
        Me.lbAdatascad.Text = "A data scad."
        Me.lbAdatascad.Tooltip = ""
        Me.lbAdatascad.UseMnemonic = False
        '
        'lbDadatascad
        '
        Me.lbDadatascad.AutoSize = True
        Me.lbDadatascad.BackColor = System.Drawing.Color.Transparent
        Me.lbDadatascad.Location = New System.Drawing.Point(10, 37)
        Me.lbDadatascad.Name = "lbDadatascad"
        Me.lbDadatascad.NTSDbField = ""
        Me.lbDadatascad.Size = New System.Drawing.Size(74, 13)
        Me.lbDadatascad.TabIndex = 10
        Me.lbDadatascad.Text = "Da data scad."
        Me.lbDadatascad.Tooltip = ""
        Me.lbDadatascad.UseMnemonic = False
        '
        'lbAconto
        '
        Me.lbAconto.AutoSize = True
        Me.lbAconto.BackColor = System.Drawing.Color.Transparent
        Me.lbAconto.Location = New System.Drawing.Point(182, 11)
        Me.lbAconto.Name = "lbAconto"
        Me.lbAconto.NTSDbField = ""
        Me.lbAconto.Size = New System.Drawing.Size(44, 13)
        Me.lbAconto.TabIndex = 8
        Me.lbAconto.Text = "A conto"
        Me.lbAconto.Tooltip = ""
        Me.lbAconto.UseMnemonic = False
        '
        'lbDaconto
        '
        Me.lbDaconto.AutoSize = True
        Me.lbDaconto.BackColor = System.Drawing.Color.Transparent
        Me.lbDaconto.Location = New System.Drawing.Point(10, 11)
        Me.lbDaconto.Name = "lbDaconto"
        Me.lbDaconto.NTSDbField = ""
        Me.lbDaconto.Size = New System.Drawing.Size(50, 13)
        Me.lbDaconto.TabIndex = 7
        Me.lbDaconto.Text = "Da conto"
        Me.lbDaconto.Tooltip = ""
        Me.lbDaconto.UseMnemonic = False
        '
        'pnTop
        '
        Me.pnTop.AllowDrop = True
        Me.pnTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTop.Appearance.Options.UseBackColor = True
        Me.pnTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTop.Controls.Add(Me.cmdSeleziona)
        Me.pnTop.Controls.Add(Me.pnfiltri)
        Me.pnTop.Controls.Add(Me.cmdAnnulla)
        Me.pnTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(464, 232)
        Me.pnTop.TabIndex = 50
        '
        'ckCodincdiff
        '
        Me.ckCodincdiff.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckCodincdiff.EditValue = True
        Me.ckCodincdiff.Location = New System.Drawing.Point(9, 168)
        Me.ckCodincdiff.Name = "ckCodincdiff"
        Me.ckCodincdiff.NTSCheckValue = "S"
        Me.ckCodincdiff.NTSUnCheckValue = "N"
        Me.ckCodincdiff.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckCodincdiff.Properties.Appearance.Options.UseBackColor = True
        Me.ckCodincdiff.Properties.Caption = "Considera incassi/pagamenti differiti"
        Me.ckCodincdiff.Size = New System.Drawing.Size(200, 19)
        Me.ckCodincdiff.TabIndex = 78
        '
        'FRMDKSESC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.cmdAnnulla
        Me.ClientSize = New System.Drawing.Size(464, 232)
        Me.Controls.Add(Me.pnTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMDKSESC"
        Me.Text = "SELEZIONE SCADENZE"
        CType(Me.pnfiltri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnfiltri.ResumeLayout(False)
        Me.pnfiltri.PerformLayout()
        CType(Me.edCodpagaA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodpagaDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBancaA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBancaDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edContropA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edContropDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbSaldato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTiposcad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatScadA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatScadDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edContoA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edContoDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        CType(Me.ckCodincdiff.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
