Partial Class FRMDKSEOF
    Inherits SytaVan.FRM__CHIL
#Region " Codice generato da Progettazione Windows Form "

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If

        ' Elemento Dispose delle classi base.
        MyBase.Dispose(disposing)

    End Sub

    Public WithEvents cmdSeleziona As SytaVan.NTSButton
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents pnfiltri As SytaVan.NTSPanel
    Public WithEvents lbAdata As SytaVan.NTSLabel
    Public WithEvents lbAdatacons As SytaVan.NTSLabel
    Public WithEvents lbDadatacons As SytaVan.NTSLabel
    Public WithEvents lbDadata As SytaVan.NTSLabel
    Public WithEvents lbAlead As SytaVan.NTSLabel
    Public WithEvents lbDalead As SytaVan.NTSLabel
    Public WithEvents edDataA As SytaVan.NTSTextBoxData
    Public WithEvents edDataDa As SytaVan.NTSTextBoxData
    Public WithEvents edDatConsA As SytaVan.NTSTextBoxData
    Public WithEvents edDatConsDa As SytaVan.NTSTextBoxData
    Public WithEvents edLeadA As SytaVan.NTSTextBoxNum
    Public WithEvents edLeadDa As SytaVan.NTSTextBoxNum
    Public WithEvents pnTop As SytaVan.NTSPanel
    Public WithEvents edAgenteA As SytaVan.NTSTextBoxNum
    Public WithEvents edAgenteDa As SytaVan.NTSTextBoxNum
    Public WithEvents lbAgenteA As SytaVan.NTSLabel
    Public WithEvents lbAgenteDa As SytaVan.NTSLabel
    Public WithEvents cmdFxar As SytaVan.NTSButton
    Public WithEvents lbEvaso As SytaVan.NTSLabel
    Public WithEvents cbEvaso As SytaVan.NTSComboBox
    Public WithEvents cmdFxle As SytaVan.NTSButton
    Public WithEvents lbChiuso As SytaVan.NTSLabel
    Public WithEvents cbChiuso As SytaVan.NTSComboBox
    Public WithEvents lbAnnullato As SytaVan.NTSLabel
    Public WithEvents cbAnnullato As SytaVan.NTSComboBox
    Public WithEvents lbConfermato As SytaVan.NTSLabel
    Public WithEvents cbConfermato As SytaVan.NTSComboBox
    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Public Overridable Sub InitializeComponent()
        Me.cmdSeleziona = New SytaVan.NTSButton
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.pnfiltri = New SytaVan.NTSPanel
        Me.cmdFxle = New SytaVan.NTSButton
        Me.cmdFxar = New SytaVan.NTSButton
        Me.cbEvaso = New SytaVan.NTSComboBox
        Me.lbEvaso = New SytaVan.NTSLabel
        Me.edAgenteA = New SytaVan.NTSTextBoxNum
        Me.edAgenteDa = New SytaVan.NTSTextBoxNum
        Me.lbAgenteA = New SytaVan.NTSLabel
        Me.lbAgenteDa = New SytaVan.NTSLabel
        Me.edDatConsA = New SytaVan.NTSTextBoxData
        Me.edDatConsDa = New SytaVan.NTSTextBoxData
        Me.edLeadA = New SytaVan.NTSTextBoxNum
        Me.edLeadDa = New SytaVan.NTSTextBoxNum
        Me.edDataA = New SytaVan.NTSTextBoxData
        Me.edDataDa = New SytaVan.NTSTextBoxData
        Me.lbAdata = New SytaVan.NTSLabel
        Me.lbAdatacons = New SytaVan.NTSLabel
        Me.lbDadatacons = New SytaVan.NTSLabel
        Me.lbDadata = New SytaVan.NTSLabel
        Me.lbAlead = New SytaVan.NTSLabel
        Me.lbDalead = New SytaVan.NTSLabel
        Me.pnTop = New SytaVan.NTSPanel
        Me.cbConfermato = New SytaVan.NTSComboBox
        Me.lbConfermato = New SytaVan.NTSLabel
        Me.cbAnnullato = New SytaVan.NTSComboBox
        Me.lbAnnullato = New SytaVan.NTSLabel
        Me.cbChiuso = New SytaVan.NTSComboBox
        Me.lbChiuso = New SytaVan.NTSLabel
        CType(Me.pnfiltri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnfiltri.SuspendLayout()
        CType(Me.cbEvaso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAgenteA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAgenteDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatConsA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatConsDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edLeadA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edLeadDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        CType(Me.cbConfermato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAnnullato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbChiuso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.cmdSeleziona.ImageText = ""
        Me.cmdSeleziona.Location = New System.Drawing.Point(373, 145)
        Me.cmdSeleziona.Name = "cmdSeleziona"
        Me.cmdSeleziona.Size = New System.Drawing.Size(79, 22)
        Me.cmdSeleziona.TabIndex = 2
        Me.cmdSeleziona.Text = "&Seleziona"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(373, 173)
        Me.cmdAnnulla.Name = "cmdAnnulla"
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
        Me.pnfiltri.Controls.Add(Me.lbChiuso)
        Me.pnfiltri.Controls.Add(Me.cbChiuso)
        Me.pnfiltri.Controls.Add(Me.lbAnnullato)
        Me.pnfiltri.Controls.Add(Me.cbAnnullato)
        Me.pnfiltri.Controls.Add(Me.lbConfermato)
        Me.pnfiltri.Controls.Add(Me.cbConfermato)
        Me.pnfiltri.Controls.Add(Me.cmdFxle)
        Me.pnfiltri.Controls.Add(Me.cmdFxar)
        Me.pnfiltri.Controls.Add(Me.cbEvaso)
        Me.pnfiltri.Controls.Add(Me.lbEvaso)
        Me.pnfiltri.Controls.Add(Me.edAgenteA)
        Me.pnfiltri.Controls.Add(Me.edAgenteDa)
        Me.pnfiltri.Controls.Add(Me.lbAgenteA)
        Me.pnfiltri.Controls.Add(Me.lbAgenteDa)
        Me.pnfiltri.Controls.Add(Me.edDatConsA)
        Me.pnfiltri.Controls.Add(Me.edDatConsDa)
        Me.pnfiltri.Controls.Add(Me.edLeadA)
        Me.pnfiltri.Controls.Add(Me.edLeadDa)
        Me.pnfiltri.Controls.Add(Me.edDataA)
        Me.pnfiltri.Controls.Add(Me.edDataDa)
        Me.pnfiltri.Controls.Add(Me.lbAdata)
        Me.pnfiltri.Controls.Add(Me.lbAdatacons)
        Me.pnfiltri.Controls.Add(Me.lbDadatacons)
        Me.pnfiltri.Controls.Add(Me.lbDadata)
        Me.pnfiltri.Controls.Add(Me.lbAlead)
        Me.pnfiltri.Controls.Add(Me.lbDalead)
        Me.pnfiltri.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnfiltri.Location = New System.Drawing.Point(3, 0)
        Me.pnfiltri.Name = "pnfiltri"
        Me.pnfiltri.Size = New System.Drawing.Size(356, 204)
        Me.pnfiltri.TabIndex = 4
        '
        'cmdFxle
        '
        Me.cmdFxle.ImageText = ""
        Me.cmdFxle.Location = New System.Drawing.Point(91, 173)
        Me.cmdFxle.Name = "cmdFxle"
        Me.cmdFxle.Size = New System.Drawing.Size(84, 22)
        Me.cmdFxle.TabIndex = 60
        Me.cmdFxle.Text = "Filtri lead"
        '
        'cmdFxar
        '
        Me.cmdFxar.ImageText = ""
        Me.cmdFxar.Location = New System.Drawing.Point(249, 173)
        Me.cmdFxar.Name = "cmdFxar"
        Me.cmdFxar.Size = New System.Drawing.Size(84, 22)
        Me.cmdFxar.TabIndex = 59
        Me.cmdFxar.Text = "Filtri articolo"
        '
        'cbEvaso
        '
        Me.cbEvaso.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbEvaso.DataSource = Nothing
        Me.cbEvaso.DisplayMember = ""
        Me.cbEvaso.Location = New System.Drawing.Point(91, 115)
        Me.cbEvaso.Name = "cbEvaso"
        Me.cbEvaso.NTSDbField = ""
        Me.cbEvaso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbEvaso.Properties.DropDownRows = 30
        Me.cbEvaso.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbEvaso.SelectedValue = ""
        Me.cbEvaso.Size = New System.Drawing.Size(84, 20)
        Me.cbEvaso.TabIndex = 56
        Me.cbEvaso.ValueMember = ""
        '
        'lbEvaso
        '
        Me.lbEvaso.AutoSize = True
        Me.lbEvaso.BackColor = System.Drawing.Color.Transparent
        Me.lbEvaso.Location = New System.Drawing.Point(10, 118)
        Me.lbEvaso.Name = "lbEvaso"
        Me.lbEvaso.NTSDbField = ""
        Me.lbEvaso.Size = New System.Drawing.Size(36, 13)
        Me.lbEvaso.TabIndex = 55
        Me.lbEvaso.Text = "Evaso"
        Me.lbEvaso.Tooltip = ""
        Me.lbEvaso.UseMnemonic = False
        '
        'edAgenteA
        '
        Me.edAgenteA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAgenteA.EditValue = "9999"
        Me.edAgenteA.Location = New System.Drawing.Point(249, 89)
        Me.edAgenteA.Name = "edAgenteA"
        Me.edAgenteA.NTSDbField = ""
        Me.edAgenteA.NTSFormat = "0"
        Me.edAgenteA.NTSForzaVisZoom = False
        Me.edAgenteA.NTSOldValue = "9999"
        Me.edAgenteA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAgenteA.Properties.Appearance.Options.UseBackColor = True
        Me.edAgenteA.Properties.Appearance.Options.UseTextOptions = True
        Me.edAgenteA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAgenteA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAgenteA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAgenteA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edAgenteA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAgenteA.Size = New System.Drawing.Size(84, 20)
        Me.edAgenteA.TabIndex = 54
        '
        'edAgenteDa
        '
        Me.edAgenteDa.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.edAgenteDa.EditValue = "0"
        Me.edAgenteDa.Location = New System.Drawing.Point(91, 89)
        Me.edAgenteDa.Name = "edAgenteDa"
        Me.edAgenteDa.NTSDbField = ""
        Me.edAgenteDa.NTSFormat = "0"
        Me.edAgenteDa.NTSForzaVisZoom = False
        Me.edAgenteDa.NTSOldValue = ""
        Me.edAgenteDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAgenteDa.Properties.Appearance.Options.UseBackColor = True
        Me.edAgenteDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edAgenteDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAgenteDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAgenteDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAgenteDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edAgenteDa.Properties.MaxLength = 65536
        Me.edAgenteDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAgenteDa.Size = New System.Drawing.Size(84, 20)
        Me.edAgenteDa.TabIndex = 53
        '
        'lbAgenteA
        '
        Me.lbAgenteA.AutoSize = True
        Me.lbAgenteA.BackColor = System.Drawing.Color.Transparent
        Me.lbAgenteA.Location = New System.Drawing.Point(181, 92)
        Me.lbAgenteA.Name = "lbAgenteA"
        Me.lbAgenteA.NTSDbField = ""
        Me.lbAgenteA.Size = New System.Drawing.Size(51, 13)
        Me.lbAgenteA.TabIndex = 52
        Me.lbAgenteA.Text = "A agente"
        Me.lbAgenteA.Tooltip = ""
        Me.lbAgenteA.UseMnemonic = False
        '
        'lbAgenteDa
        '
        Me.lbAgenteDa.AutoSize = True
        Me.lbAgenteDa.BackColor = System.Drawing.Color.Transparent
        Me.lbAgenteDa.Location = New System.Drawing.Point(10, 92)
        Me.lbAgenteDa.Name = "lbAgenteDa"
        Me.lbAgenteDa.NTSDbField = ""
        Me.lbAgenteDa.Size = New System.Drawing.Size(57, 13)
        Me.lbAgenteDa.TabIndex = 51
        Me.lbAgenteDa.Text = "Da agente"
        Me.lbAgenteDa.Tooltip = ""
        Me.lbAgenteDa.UseMnemonic = False
        '
        'edDatConsA
        '
        Me.edDatConsA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatConsA.Location = New System.Drawing.Point(249, 62)
        Me.edDatConsA.Name = "edDatConsA"
        Me.edDatConsA.NTSDbField = ""
        Me.edDatConsA.NTSForzaVisZoom = False
        Me.edDatConsA.NTSOldValue = ""
        Me.edDatConsA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDatConsA.Properties.Appearance.Options.UseBackColor = True
        Me.edDatConsA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatConsA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatConsA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDatConsA.Properties.MaxLength = 65536
        Me.edDatConsA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatConsA.Size = New System.Drawing.Size(84, 20)
        Me.edDatConsA.TabIndex = 48
        '
        'edDatConsDa
        '
        Me.edDatConsDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatConsDa.Location = New System.Drawing.Point(91, 62)
        Me.edDatConsDa.Name = "edDatConsDa"
        Me.edDatConsDa.NTSDbField = ""
        Me.edDatConsDa.NTSForzaVisZoom = False
        Me.edDatConsDa.NTSOldValue = ""
        Me.edDatConsDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDatConsDa.Properties.Appearance.Options.UseBackColor = True
        Me.edDatConsDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatConsDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatConsDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDatConsDa.Properties.MaxLength = 65536
        Me.edDatConsDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatConsDa.Size = New System.Drawing.Size(85, 20)
        Me.edDatConsDa.TabIndex = 47
        '
        'edLeadA
        '
        Me.edLeadA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edLeadA.EditValue = "999999999"
        Me.edLeadA.Location = New System.Drawing.Point(249, 12)
        Me.edLeadA.Name = "edLeadA"
        Me.edLeadA.NTSDbField = ""
        Me.edLeadA.NTSFormat = "0"
        Me.edLeadA.NTSForzaVisZoom = False
        Me.edLeadA.NTSOldValue = "999999999"
        Me.edLeadA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edLeadA.Properties.Appearance.Options.UseBackColor = True
        Me.edLeadA.Properties.Appearance.Options.UseTextOptions = True
        Me.edLeadA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edLeadA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edLeadA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edLeadA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edLeadA.Properties.MaxLength = 65536
        Me.edLeadA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edLeadA.Size = New System.Drawing.Size(84, 20)
        Me.edLeadA.TabIndex = 46
        '
        'edLeadDa
        '
        Me.edLeadDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edLeadDa.EditValue = "0"
        Me.edLeadDa.Location = New System.Drawing.Point(91, 12)
        Me.edLeadDa.Name = "edLeadDa"
        Me.edLeadDa.NTSDbField = ""
        Me.edLeadDa.NTSFormat = "0"
        Me.edLeadDa.NTSForzaVisZoom = False
        Me.edLeadDa.NTSOldValue = ""
        Me.edLeadDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edLeadDa.Properties.Appearance.Options.UseBackColor = True
        Me.edLeadDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edLeadDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edLeadDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edLeadDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edLeadDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edLeadDa.Properties.MaxLength = 65536
        Me.edLeadDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edLeadDa.Size = New System.Drawing.Size(84, 20)
        Me.edLeadDa.TabIndex = 45
        '
        'edDataA
        '
        Me.edDataA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataA.Location = New System.Drawing.Point(249, 37)
        Me.edDataA.Name = "edDataA"
        Me.edDataA.NTSDbField = ""
        Me.edDataA.NTSForzaVisZoom = False
        Me.edDataA.NTSOldValue = ""
        Me.edDataA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDataA.Properties.Appearance.Options.UseBackColor = True
        Me.edDataA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDataA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDataA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDataA.Properties.MaxLength = 65536
        Me.edDataA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataA.Size = New System.Drawing.Size(84, 20)
        Me.edDataA.TabIndex = 14
        '
        'edDataDa
        '
        Me.edDataDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataDa.Location = New System.Drawing.Point(91, 37)
        Me.edDataDa.Name = "edDataDa"
        Me.edDataDa.NTSDbField = ""
        Me.edDataDa.NTSForzaVisZoom = False
        Me.edDataDa.NTSOldValue = ""
        Me.edDataDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDataDa.Properties.Appearance.Options.UseBackColor = True
        Me.edDataDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDataDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDataDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDataDa.Properties.MaxLength = 65536
        Me.edDataDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataDa.Size = New System.Drawing.Size(84, 20)
        Me.edDataDa.TabIndex = 13
        '
        'lbAdata
        '
        Me.lbAdata.AutoSize = True
        Me.lbAdata.BackColor = System.Drawing.Color.Transparent
        Me.lbAdata.Location = New System.Drawing.Point(181, 40)
        Me.lbAdata.Name = "lbAdata"
        Me.lbAdata.NTSDbField = ""
        Me.lbAdata.Size = New System.Drawing.Size(39, 13)
        Me.lbAdata.TabIndex = 12
        Me.lbAdata.Text = "A data"
        Me.lbAdata.Tooltip = ""
        Me.lbAdata.UseMnemonic = False
        '
        'lbAdatacons
        '
        Me.lbAdatacons.AutoSize = True
        Me.lbAdatacons.BackColor = System.Drawing.Color.Transparent
        Me.lbAdatacons.Location = New System.Drawing.Point(181, 65)
        Me.lbAdatacons.Name = "lbAdatacons"
        Me.lbAdatacons.NTSDbField = ""
        Me.lbAdatacons.Size = New System.Drawing.Size(68, 13)
        Me.lbAdatacons.TabIndex = 11
        Me.lbAdatacons.Text = "A data cons."
        Me.lbAdatacons.Tooltip = ""
        Me.lbAdatacons.UseMnemonic = False
        '
        'lbDadatacons
        '
        Me.lbDadatacons.AutoSize = True
        Me.lbDadatacons.BackColor = System.Drawing.Color.Transparent
        Me.lbDadatacons.Location = New System.Drawing.Point(10, 65)
        Me.lbDadatacons.Name = "lbDadatacons"
        Me.lbDadatacons.NTSDbField = ""
        Me.lbDadatacons.Size = New System.Drawing.Size(74, 13)
        Me.lbDadatacons.TabIndex = 10
        Me.lbDadatacons.Text = "Da data cons."
        Me.lbDadatacons.Tooltip = ""
        Me.lbDadatacons.UseMnemonic = False
        '
        'lbDadata
        '
        Me.lbDadata.AutoSize = True
        Me.lbDadata.BackColor = System.Drawing.Color.Transparent
        Me.lbDadata.Location = New System.Drawing.Point(10, 40)
        Me.lbDadata.Name = "lbDadata"
        Me.lbDadata.NTSDbField = ""
        Me.lbDadata.Size = New System.Drawing.Size(45, 13)
        Me.lbDadata.TabIndex = 9
        Me.lbDadata.Text = "Da data"
        Me.lbDadata.Tooltip = ""
        Me.lbDadata.UseMnemonic = False
        '
        'lbAlead
        '
        Me.lbAlead.AutoSize = True
        Me.lbAlead.BackColor = System.Drawing.Color.Transparent
        Me.lbAlead.Location = New System.Drawing.Point(181, 15)
        Me.lbAlead.Name = "lbAlead"
        Me.lbAlead.NTSDbField = ""
        Me.lbAlead.Size = New System.Drawing.Size(37, 13)
        Me.lbAlead.TabIndex = 8
        Me.lbAlead.Text = "A lead"
        Me.lbAlead.Tooltip = ""
        Me.lbAlead.UseMnemonic = False
        '
        'lbDalead
        '
        Me.lbDalead.AutoSize = True
        Me.lbDalead.BackColor = System.Drawing.Color.Transparent
        Me.lbDalead.Location = New System.Drawing.Point(10, 15)
        Me.lbDalead.Name = "lbDalead"
        Me.lbDalead.NTSDbField = ""
        Me.lbDalead.Size = New System.Drawing.Size(43, 13)
        Me.lbDalead.TabIndex = 7
        Me.lbDalead.Text = "Da lead"
        Me.lbDalead.Tooltip = ""
        Me.lbDalead.UseMnemonic = False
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
        Me.pnTop.Size = New System.Drawing.Size(464, 204)
        Me.pnTop.TabIndex = 50
        '
        'cbConfermato
        '
        Me.cbConfermato.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbConfermato.DataSource = Nothing
        Me.cbConfermato.DisplayMember = ""
        Me.cbConfermato.Location = New System.Drawing.Point(249, 115)
        Me.cbConfermato.Name = "cbConfermato"
        Me.cbConfermato.NTSDbField = ""
        Me.cbConfermato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbConfermato.Properties.DropDownRows = 30
        Me.cbConfermato.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbConfermato.SelectedValue = ""
        Me.cbConfermato.Size = New System.Drawing.Size(84, 20)
        Me.cbConfermato.TabIndex = 61
        Me.cbConfermato.ValueMember = ""
        '
        'lbConfermato
        '
        Me.lbConfermato.AutoSize = True
        Me.lbConfermato.BackColor = System.Drawing.Color.Transparent
        Me.lbConfermato.Location = New System.Drawing.Point(181, 118)
        Me.lbConfermato.Name = "lbConfermato"
        Me.lbConfermato.NTSDbField = ""
        Me.lbConfermato.Size = New System.Drawing.Size(64, 13)
        Me.lbConfermato.TabIndex = 62
        Me.lbConfermato.Text = "Confermato"
        Me.lbConfermato.Tooltip = ""
        Me.lbConfermato.UseMnemonic = False
        '
        'cbAnnullato
        '
        Me.cbAnnullato.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.cbAnnullato.DataSource = Nothing
        Me.cbAnnullato.DisplayMember = ""
        Me.cbAnnullato.Location = New System.Drawing.Point(249, 141)
        Me.cbAnnullato.Name = "cbAnnullato"
        Me.cbAnnullato.NTSDbField = ""
        Me.cbAnnullato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAnnullato.Properties.DropDownRows = 30
        Me.cbAnnullato.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAnnullato.SelectedValue = ""
        Me.cbAnnullato.Size = New System.Drawing.Size(84, 20)
        Me.cbAnnullato.TabIndex = 63
        Me.cbAnnullato.ValueMember = ""
        '
        'lbAnnullato
        '
        Me.lbAnnullato.AutoSize = True
        Me.lbAnnullato.BackColor = System.Drawing.Color.Transparent
        Me.lbAnnullato.Location = New System.Drawing.Point(181, 144)
        Me.lbAnnullato.Name = "lbAnnullato"
        Me.lbAnnullato.NTSDbField = ""
        Me.lbAnnullato.Size = New System.Drawing.Size(52, 13)
        Me.lbAnnullato.TabIndex = 64
        Me.lbAnnullato.Text = "Annullato"
        Me.lbAnnullato.Tooltip = ""
        Me.lbAnnullato.UseMnemonic = False
        '
        'cbChiuso
        '
        Me.cbChiuso.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.cbChiuso.DataSource = Nothing
        Me.cbChiuso.DisplayMember = ""
        Me.cbChiuso.Location = New System.Drawing.Point(91, 141)
        Me.cbChiuso.Name = "cbChiuso"
        Me.cbChiuso.NTSDbField = ""
        Me.cbChiuso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbChiuso.Properties.DropDownRows = 30
        Me.cbChiuso.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbChiuso.SelectedValue = ""
        Me.cbChiuso.Size = New System.Drawing.Size(84, 20)
        Me.cbChiuso.TabIndex = 65
        Me.cbChiuso.ValueMember = ""
        '
        'lbChiuso
        '
        Me.lbChiuso.AutoSize = True
        Me.lbChiuso.BackColor = System.Drawing.Color.Transparent
        Me.lbChiuso.Location = New System.Drawing.Point(10, 144)
        Me.lbChiuso.Name = "lbChiuso"
        Me.lbChiuso.NTSDbField = ""
        Me.lbChiuso.Size = New System.Drawing.Size(39, 13)
        Me.lbChiuso.TabIndex = 66
        Me.lbChiuso.Text = "Chiuso"
        Me.lbChiuso.Tooltip = ""
        Me.lbChiuso.UseMnemonic = False
        '
        'FRMDKSEOF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.cmdAnnulla
        Me.ClientSize = New System.Drawing.Size(464, 204)
        Me.Controls.Add(Me.pnTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMDKSEOF"
        Me.Text = "SELEZIONE OFFERTE"
        CType(Me.pnfiltri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnfiltri.ResumeLayout(False)
        Me.pnfiltri.PerformLayout()
        CType(Me.cbEvaso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAgenteA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAgenteDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatConsA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatConsDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edLeadA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edLeadDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDataA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDataDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        CType(Me.cbConfermato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbAnnullato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbChiuso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
