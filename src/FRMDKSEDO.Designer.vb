Partial Class FRMDKSEDO
    Inherits SytaVan.FRM__CHIL

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    Public WithEvents lbAdata As SytaVan.NTSLabel
    Public WithEvents lbDadata As SytaVan.NTSLabel
    Public WithEvents lbAconto As SytaVan.NTSLabel
    Public WithEvents lbDaconto As SytaVan.NTSLabel
    Public WithEvents edDataA As NTSTextBoxData
    Public WithEvents edDataDa As NTSTextBoxData
    Public WithEvents edContoA As NTSTextBoxNum
    Public WithEvents edContoDa As NTSTextBoxNum
    Public WithEvents pnTop As NTSPanel
    Public WithEvents edMagazA As SytaVan.NTSTextBoxNum
    Public WithEvents edMagazDa As SytaVan.NTSTextBoxNum
    Public WithEvents lbMagazA As SytaVan.NTSLabel
    Public WithEvents lbMagazDa As SytaVan.NTSLabel
    Public WithEvents cmdFxar As SytaVan.NTSButton
    Public WithEvents lbTipodoc As SytaVan.NTSLabel
    Public WithEvents cbTipodoc As SytaVan.NTSComboBox
    Public WithEvents cmdFxan As SytaVan.NTSButton
    Public WithEvents lbArtA As SytaVan.NTSLabel
    Public WithEvents lbArtDa As SytaVan.NTSLabel
    Public WithEvents edArtA As SytaVan.NTSTextBoxStr
    Public WithEvents edArtDa As SytaVan.NTSTextBoxStr
    Public WithEvents edCaumA As SytaVan.NTSTextBoxNum
    Public WithEvents edCaumDa As SytaVan.NTSTextBoxNum
    Public WithEvents lbCaumA As SytaVan.NTSLabel
    Public WithEvents lbCaumDa As SytaVan.NTSLabel
    Public WithEvents cbEvaso As SytaVan.NTSComboBox
    Public WithEvents lbNPEvasa As SytaVan.NTSLabel
    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Public Overridable Sub InitializeComponent()
        Me.cmdSeleziona = New SytaVan.NTSButton
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.pnfiltri = New SytaVan.NTSPanel
        Me.lbArtA = New SytaVan.NTSLabel
        Me.lbArtDa = New SytaVan.NTSLabel
        Me.edArtA = New SytaVan.NTSTextBoxStr
        Me.edArtDa = New SytaVan.NTSTextBoxStr
        Me.edCaumA = New SytaVan.NTSTextBoxNum
        Me.edCaumDa = New SytaVan.NTSTextBoxNum
        Me.lbCaumA = New SytaVan.NTSLabel
        Me.lbCaumDa = New SytaVan.NTSLabel
        Me.cmdFxan = New SytaVan.NTSButton
        Me.cmdFxar = New SytaVan.NTSButton
        Me.lbTipodoc = New SytaVan.NTSLabel
        Me.cbTipodoc = New SytaVan.NTSComboBox
        Me.edMagazA = New SytaVan.NTSTextBoxNum()
        Me.edMagazDa = New SytaVan.NTSTextBoxNum
        Me.lbMagazA = New SytaVan.NTSLabel
        Me.lbMagazDa = New SytaVan.NTSLabel
        Me.edContoA = New SytaVan.NTSTextBoxNum
        Me.edContoDa = New SytaVan.NTSTextBoxNum
        Me.edDataA = New SytaVan.NTSTextBoxData
        Me.edDataDa = New SytaVan.NTSTextBoxData
        Me.lbAdata = New SytaVan.NTSLabel
        Me.lbDadata = New SytaVan.NTSLabel
        Me.lbAconto = New SytaVan.NTSLabel
        Me.lbDaconto = New SytaVan.NTSLabel
        Me.pnTop = New SytaVan.NTSPanel
        Me.cbEvaso = New SytaVan.NTSComboBox
        Me.lbNPEvasa = New SytaVan.NTSLabel
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnfiltri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnfiltri.SuspendLayout()
        CType(Me.edArtA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edArtDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCaumA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCaumDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTipodoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edMagazA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edMagazDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edContoA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edContoDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        CType(Me.cbEvaso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.frmAuto.Appearance.BackColor = System.Drawing.Color.Black
        Me.frmAuto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmAuto.Appearance.Options.UseBackColor = True
        Me.frmAuto.Appearance.Options.UseImage = True
        '
        'cmdSeleziona
        '
        Me.cmdSeleziona.ImagePath = ""
        Me.cmdSeleziona.ImageText = ""
        Me.cmdSeleziona.Location = New System.Drawing.Point(373, 181)
        Me.cmdSeleziona.Name = "cmdSeleziona"
        Me.cmdSeleziona.NTSContextMenu = Nothing
        Me.cmdSeleziona.Size = New System.Drawing.Size(79, 22)
        Me.cmdSeleziona.TabIndex = 2
        Me.cmdSeleziona.Text = "&Seleziona"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAnnulla.ImagePath = ""
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(373, 207)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.NTSContextMenu = Nothing
        Me.cmdAnnulla.Size = New System.Drawing.Size(79, 22)
        Me.cmdAnnulla.TabIndex = 3
        Me.cmdAnnulla.Text = "&Annulla"
        '
        'pnfiltri
        '
        Me.pnfiltri.AllowDrop = True
        Me.pnfiltri.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnfiltri.Appearance.Options.UseBackColor = True
        Me.pnfiltri.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnfiltri.Controls.Add(Me.cbEvaso)
        Me.pnfiltri.Controls.Add(Me.lbNPEvasa)
        Me.pnfiltri.Controls.Add(Me.lbArtA)
        Me.pnfiltri.Controls.Add(Me.lbArtDa)
        Me.pnfiltri.Controls.Add(Me.edArtA)
        Me.pnfiltri.Controls.Add(Me.edArtDa)
        Me.pnfiltri.Controls.Add(Me.edCaumA)
        Me.pnfiltri.Controls.Add(Me.edCaumDa)
        Me.pnfiltri.Controls.Add(Me.lbCaumA)
        Me.pnfiltri.Controls.Add(Me.lbCaumDa)
        Me.pnfiltri.Controls.Add(Me.cmdFxan)
        Me.pnfiltri.Controls.Add(Me.cmdFxar)
        Me.pnfiltri.Controls.Add(Me.lbTipodoc)
        Me.pnfiltri.Controls.Add(Me.cbTipodoc)
        Me.pnfiltri.Controls.Add(Me.edMagazA)
        Me.pnfiltri.Controls.Add(Me.edMagazDa)
        Me.pnfiltri.Controls.Add(Me.lbMagazA)
        Me.pnfiltri.Controls.Add(Me.lbMagazDa)
        Me.pnfiltri.Controls.Add(Me.edContoA)
        Me.pnfiltri.Controls.Add(Me.edContoDa)
        Me.pnfiltri.Controls.Add(Me.edDataA)
        Me.pnfiltri.Controls.Add(Me.edDataDa)
        Me.pnfiltri.Controls.Add(Me.lbAdata)
        Me.pnfiltri.Controls.Add(Me.lbDadata)
        Me.pnfiltri.Controls.Add(Me.lbAconto)
        Me.pnfiltri.Controls.Add(Me.lbDaconto)
        Me.pnfiltri.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnfiltri.Location = New System.Drawing.Point(3, 0)
        Me.pnfiltri.Name = "pnfiltri"
        Me.pnfiltri.NTSActiveTrasparency = True
        Me.pnfiltri.Size = New System.Drawing.Size(356, 238)
        Me.pnfiltri.TabIndex = 4
        '
        'lbArtA
        '
        Me.lbArtA.AutoSize = True
        Me.lbArtA.BackColor = System.Drawing.Color.Transparent
        Me.lbArtA.Location = New System.Drawing.Point(181, 62)
        Me.lbArtA.Name = "lbArtA"
        Me.lbArtA.NTSDbField = ""
        Me.lbArtA.Size = New System.Drawing.Size(52, 13)
        Me.lbArtA.TabIndex = 72
        Me.lbArtA.Text = "A articolo"
        Me.lbArtA.Tooltip = ""
        Me.lbArtA.UseMnemonic = False
        '
        'lbArtDa
        '
        Me.lbArtDa.AutoSize = True
        Me.lbArtDa.BackColor = System.Drawing.Color.Transparent
        Me.lbArtDa.Location = New System.Drawing.Point(10, 62)
        Me.lbArtDa.Name = "lbArtDa"
        Me.lbArtDa.NTSDbField = ""
        Me.lbArtDa.Size = New System.Drawing.Size(58, 13)
        Me.lbArtDa.TabIndex = 71
        Me.lbArtDa.Text = "Da articolo"
        Me.lbArtDa.Tooltip = ""
        Me.lbArtDa.UseMnemonic = False
        '
        'edArtA
        '
        Me.edArtA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edArtA.EditValue = "ZZZZZZZZZZZZZZZZZZ"
        Me.edArtA.Location = New System.Drawing.Point(249, 59)
        Me.edArtA.Name = "edArtA"
        Me.edArtA.NTSDbField = ""
        Me.edArtA.NTSForzaVisZoom = False
        Me.edArtA.NTSOldValue = "ZZZZZZZZZZZZZZZZZZ"
        Me.edArtA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edArtA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edArtA.Properties.AutoHeight = False
        Me.edArtA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edArtA.Properties.MaxLength = 65536
        Me.edArtA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edArtA.Size = New System.Drawing.Size(84, 20)
        Me.edArtA.TabIndex = 70
        '
        'edArtDa
        '
        Me.edArtDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edArtDa.Location = New System.Drawing.Point(91, 59)
        Me.edArtDa.Name = "edArtDa"
        Me.edArtDa.NTSDbField = ""
        Me.edArtDa.NTSForzaVisZoom = False
        Me.edArtDa.NTSOldValue = ""
        Me.edArtDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edArtDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edArtDa.Properties.AutoHeight = False
        Me.edArtDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edArtDa.Properties.MaxLength = 65536
        Me.edArtDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edArtDa.Size = New System.Drawing.Size(84, 20)
        Me.edArtDa.TabIndex = 69
        '
        'edCaumA
        '
        Me.edCaumA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCaumA.EditValue = "999"
        Me.edCaumA.Location = New System.Drawing.Point(249, 137)
        Me.edCaumA.Name = "edCaumA"
        Me.edCaumA.NTSDbField = ""
        Me.edCaumA.NTSFormat = "0"
        Me.edCaumA.NTSForzaVisZoom = False
        Me.edCaumA.NTSOldValue = "999"
        Me.edCaumA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edCaumA.Properties.Appearance.Options.UseBackColor = True
        Me.edCaumA.Properties.Appearance.Options.UseTextOptions = True
        Me.edCaumA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCaumA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCaumA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCaumA.Properties.AutoHeight = False
        Me.edCaumA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCaumA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCaumA.Size = New System.Drawing.Size(84, 20)
        Me.edCaumA.TabIndex = 68
        '
        'edCaumDa
        '
        Me.edCaumDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCaumDa.EditValue = "0"
        Me.edCaumDa.Location = New System.Drawing.Point(91, 137)
        Me.edCaumDa.Name = "edCaumDa"
        Me.edCaumDa.NTSDbField = ""
        Me.edCaumDa.NTSFormat = "0"
        Me.edCaumDa.NTSForzaVisZoom = False
        Me.edCaumDa.NTSOldValue = ""
        Me.edCaumDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edCaumDa.Properties.Appearance.Options.UseBackColor = True
        Me.edCaumDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edCaumDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCaumDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCaumDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCaumDa.Properties.AutoHeight = False
        Me.edCaumDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCaumDa.Properties.MaxLength = 65536
        Me.edCaumDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCaumDa.Size = New System.Drawing.Size(84, 20)
        Me.edCaumDa.TabIndex = 67
        '
        'lbCaumA
        '
        Me.lbCaumA.AutoSize = True
        Me.lbCaumA.BackColor = System.Drawing.Color.Transparent
        Me.lbCaumA.Location = New System.Drawing.Point(181, 140)
        Me.lbCaumA.Name = "lbCaumA"
        Me.lbCaumA.NTSDbField = ""
        Me.lbCaumA.Size = New System.Drawing.Size(53, 13)
        Me.lbCaumA.TabIndex = 66
        Me.lbCaumA.Text = "A causale"
        Me.lbCaumA.Tooltip = ""
        Me.lbCaumA.UseMnemonic = False
        '
        'lbCaumDa
        '
        Me.lbCaumDa.AutoSize = True
        Me.lbCaumDa.BackColor = System.Drawing.Color.Transparent
        Me.lbCaumDa.Location = New System.Drawing.Point(10, 140)
        Me.lbCaumDa.Name = "lbCaumDa"
        Me.lbCaumDa.NTSDbField = ""
        Me.lbCaumDa.Size = New System.Drawing.Size(59, 13)
        Me.lbCaumDa.TabIndex = 65
        Me.lbCaumDa.Text = "Da causale"
        Me.lbCaumDa.Tooltip = ""
        Me.lbCaumDa.UseMnemonic = False
        '
        'cmdFxan
        '
        Me.cmdFxan.ImagePath = ""
        Me.cmdFxan.ImageText = ""
        Me.cmdFxan.Location = New System.Drawing.Point(91, 207)
        Me.cmdFxan.Name = "cmdFxan"
        Me.cmdFxan.NTSContextMenu = Nothing
        Me.cmdFxan.Size = New System.Drawing.Size(84, 22)
        Me.cmdFxan.TabIndex = 60
        Me.cmdFxan.Text = "Filtri cli/forn"
        '
        'cmdFxar
        '
        Me.cmdFxar.ImagePath = ""
        Me.cmdFxar.ImageText = ""
        Me.cmdFxar.Location = New System.Drawing.Point(249, 207)
        Me.cmdFxar.Name = "cmdFxar"
        Me.cmdFxar.NTSContextMenu = Nothing
        Me.cmdFxar.Size = New System.Drawing.Size(84, 22)
        Me.cmdFxar.TabIndex = 59
        Me.cmdFxar.Text = "Filtri articolo"
        '
        'lbTipodoc
        '
        Me.lbTipodoc.AutoSize = True
        Me.lbTipodoc.BackColor = System.Drawing.Color.Transparent
        Me.lbTipodoc.Location = New System.Drawing.Point(10, 11)
        Me.lbTipodoc.Name = "lbTipodoc"
        Me.lbTipodoc.NTSDbField = ""
        Me.lbTipodoc.Size = New System.Drawing.Size(79, 13)
        Me.lbTipodoc.TabIndex = 57
        Me.lbTipodoc.Text = "Tipi documento"
        Me.lbTipodoc.Tooltip = ""
        Me.lbTipodoc.UseMnemonic = False
        '
        'cbTipodoc
        '
        Me.cbTipodoc.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbTipodoc.DataSource = Nothing
        Me.cbTipodoc.DisplayMember = ""
        Me.cbTipodoc.Location = New System.Drawing.Point(91, 8)
        Me.cbTipodoc.Name = "cbTipodoc"
        Me.cbTipodoc.NTSDbField = ""
        Me.cbTipodoc.Properties.AutoHeight = False
        Me.cbTipodoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTipodoc.Properties.DropDownRows = 30
        Me.cbTipodoc.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbTipodoc.SelectedValue = ""
        Me.cbTipodoc.Size = New System.Drawing.Size(242, 20)
        Me.cbTipodoc.TabIndex = 58
        Me.cbTipodoc.ValueMember = ""
        '
        'edMagazA
        '
        Me.edMagazA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edMagazA.EditValue = "9999"
        Me.edMagazA.Location = New System.Drawing.Point(249, 111)
        Me.edMagazA.Name = "edMagazA"
        Me.edMagazA.NTSDbField = ""
        Me.edMagazA.NTSFormat = "0"
        Me.edMagazA.NTSForzaVisZoom = False
        Me.edMagazA.NTSOldValue = "9999"
        Me.edMagazA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edMagazA.Properties.Appearance.Options.UseBackColor = True
        Me.edMagazA.Properties.Appearance.Options.UseTextOptions = True
        Me.edMagazA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edMagazA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edMagazA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edMagazA.Properties.AutoHeight = False
        Me.edMagazA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edMagazA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edMagazA.Size = New System.Drawing.Size(84, 20)
        Me.edMagazA.TabIndex = 54
        '
        'edMagazDa
        '
        Me.edMagazDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edMagazDa.EditValue = "0"
        Me.edMagazDa.Location = New System.Drawing.Point(91, 111)
        Me.edMagazDa.Name = "edMagazDa"
        Me.edMagazDa.NTSDbField = ""
        Me.edMagazDa.NTSFormat = "0"
        Me.edMagazDa.NTSForzaVisZoom = False
        Me.edMagazDa.NTSOldValue = ""
        Me.edMagazDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edMagazDa.Properties.Appearance.Options.UseBackColor = True
        Me.edMagazDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edMagazDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edMagazDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edMagazDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edMagazDa.Properties.AutoHeight = False
        Me.edMagazDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edMagazDa.Properties.MaxLength = 65536
        Me.edMagazDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edMagazDa.Size = New System.Drawing.Size(84, 20)
        Me.edMagazDa.TabIndex = 53
        '
        'lbMagazA
        '
        Me.lbMagazA.AutoSize = True
        Me.lbMagazA.BackColor = System.Drawing.Color.Transparent
        Me.lbMagazA.Location = New System.Drawing.Point(181, 114)
        Me.lbMagazA.Name = "lbMagazA"
        Me.lbMagazA.NTSDbField = ""
        Me.lbMagazA.Size = New System.Drawing.Size(67, 13)
        Me.lbMagazA.TabIndex = 52
        Me.lbMagazA.Text = "A magazzino"
        Me.lbMagazA.Tooltip = ""
        Me.lbMagazA.UseMnemonic = False
        '
        'lbMagazDa
        '
        Me.lbMagazDa.AutoSize = True
        Me.lbMagazDa.BackColor = System.Drawing.Color.Transparent
        Me.lbMagazDa.Location = New System.Drawing.Point(10, 114)
        Me.lbMagazDa.Name = "lbMagazDa"
        Me.lbMagazDa.NTSDbField = ""
        Me.lbMagazDa.Size = New System.Drawing.Size(73, 13)
        Me.lbMagazDa.TabIndex = 51
        Me.lbMagazDa.Text = "Da magazzino"
        Me.lbMagazDa.Tooltip = ""
        Me.lbMagazDa.UseMnemonic = False
        '
        'edContoA
        '
        Me.edContoA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edContoA.EditValue = "999999999"
        Me.edContoA.Location = New System.Drawing.Point(249, 33)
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
        Me.edContoA.Properties.AutoHeight = False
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
        Me.edContoDa.Location = New System.Drawing.Point(91, 33)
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
        Me.edContoDa.Properties.AutoHeight = False
        Me.edContoDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edContoDa.Properties.MaxLength = 65536
        Me.edContoDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edContoDa.Size = New System.Drawing.Size(84, 20)
        Me.edContoDa.TabIndex = 45
        '
        'edDataA
        '
        Me.edDataA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataA.Location = New System.Drawing.Point(249, 85)
        Me.edDataA.Name = "edDataA"
        Me.edDataA.NTSDbField = ""
        Me.edDataA.NTSForzaVisZoom = False
        Me.edDataA.NTSOldValue = ""
        Me.edDataA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDataA.Properties.Appearance.Options.UseBackColor = True
        Me.edDataA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDataA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDataA.Properties.AutoHeight = False
        Me.edDataA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDataA.Properties.MaxLength = 65536
        Me.edDataA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataA.Size = New System.Drawing.Size(84, 20)
        Me.edDataA.TabIndex = 14
        '
        'edDataDa
        '
        Me.edDataDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataDa.Location = New System.Drawing.Point(91, 85)
        Me.edDataDa.Name = "edDataDa"
        Me.edDataDa.NTSDbField = ""
        Me.edDataDa.NTSForzaVisZoom = False
        Me.edDataDa.NTSOldValue = ""
        Me.edDataDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDataDa.Properties.Appearance.Options.UseBackColor = True
        Me.edDataDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDataDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDataDa.Properties.AutoHeight = False
        Me.edDataDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDataDa.Properties.MaxLength = 65536
        Me.edDataDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataDa.Size = New System.Drawing.Size(84, 20)
        Me.edDataDa.TabIndex = 13
        '
        'lbAdata
        '
        Me.lbAdata.AutoSize = True
        Me.lbAdata.BackColor = System.Drawing.Color.Transparent
        Me.lbAdata.Location = New System.Drawing.Point(181, 88)
        Me.lbAdata.Name = "lbAdata"
        Me.lbAdata.NTSDbField = ""
        Me.lbAdata.Size = New System.Drawing.Size(39, 13)
        Me.lbAdata.TabIndex = 12
        Me.lbAdata.Text = "A data"
        Me.lbAdata.Tooltip = ""
        Me.lbAdata.UseMnemonic = False
        '
        'lbDadata
        '
        Me.lbDadata.AutoSize = True
        Me.lbDadata.BackColor = System.Drawing.Color.Transparent
        Me.lbDadata.Location = New System.Drawing.Point(10, 88)
        Me.lbDadata.Name = "lbDadata"
        Me.lbDadata.NTSDbField = ""
        Me.lbDadata.Size = New System.Drawing.Size(45, 13)
        Me.lbDadata.TabIndex = 9
        Me.lbDadata.Text = "Da data"
        Me.lbDadata.Tooltip = ""
        Me.lbDadata.UseMnemonic = False
        '
        'lbAconto
        '
        Me.lbAconto.AutoSize = True
        Me.lbAconto.BackColor = System.Drawing.Color.Transparent
        Me.lbAconto.Location = New System.Drawing.Point(181, 36)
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
        Me.lbDaconto.Location = New System.Drawing.Point(10, 36)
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
        Me.pnTop.NTSActiveTrasparency = True
        Me.pnTop.Size = New System.Drawing.Size(464, 241)
        Me.pnTop.TabIndex = 50
        '
        'cbEvaso
        '
        Me.cbEvaso.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbEvaso.DataSource = Nothing
        Me.cbEvaso.DisplayMember = ""
        Me.cbEvaso.Location = New System.Drawing.Point(91, 163)
        Me.cbEvaso.Name = "cbEvaso"
        Me.cbEvaso.NTSDbField = ""
        Me.cbEvaso.Properties.AutoHeight = False
        Me.cbEvaso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbEvaso.Properties.DropDownRows = 30
        Me.cbEvaso.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbEvaso.SelectedValue = ""
        Me.cbEvaso.Size = New System.Drawing.Size(84, 20)
        Me.cbEvaso.TabIndex = 74
        Me.cbEvaso.ValueMember = ""
        Me.cbEvaso.Visible = False
        '
        'lbNPEvasa
        '
        Me.lbNPEvasa.AutoSize = True
        Me.lbNPEvasa.BackColor = System.Drawing.Color.Transparent
        Me.lbNPEvasa.Location = New System.Drawing.Point(11, 166)
        Me.lbNPEvasa.Name = "lbNPEvasa"
        Me.lbNPEvasa.NTSDbField = ""
        Me.lbNPEvasa.Size = New System.Drawing.Size(79, 13)
        Me.lbNPEvasa.TabIndex = 73
        Me.lbNPEvasa.Text = "Nota pr. evasa"
        Me.lbNPEvasa.Tooltip = ""
        Me.lbNPEvasa.UseMnemonic = False
        Me.lbNPEvasa.Visible = False
        '
        'FRMDKSEDO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.cmdAnnulla
        Me.ClientSize = New System.Drawing.Size(464, 241)
        Me.Controls.Add(Me.pnTop)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMDKSEDO"
        Me.Text = "SELEZIONE DOCUMENTI"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnfiltri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnfiltri.ResumeLayout(False)
        Me.pnfiltri.PerformLayout()
        CType(Me.edArtA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edArtDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCaumA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCaumDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTipodoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edMagazA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edMagazDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edContoA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edContoDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDataA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDataDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        CType(Me.cbEvaso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
