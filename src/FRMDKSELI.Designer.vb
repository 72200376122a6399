Partial Class FRMDKSELI
    Inherits SytaVan.FRM__CHIL

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Public Overridable Sub InitializeComponent()
        Me.cmdSeleziona = New SytaVan.NTSButton
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.pnfiltri = New SytaVan.NTSPanel
        Me.edClscanA = New SytaVan.NTSTextBoxNum
        Me.edClscanDa = New SytaVan.NTSTextBoxNum
        Me.lbClscanA = New SytaVan.NTSLabel
        Me.lbClscanDa = New SytaVan.NTSLabel
        Me.edClscarA = New SytaVan.NTSTextBoxNum
        Me.edClscarDa = New SytaVan.NTSTextBoxNum
        Me.lbClscarA = New SytaVan.NTSLabel
        Me.lbClscarDa = New SytaVan.NTSLabel
        Me.edListinoA = New SytaVan.NTSTextBoxNum
        Me.edListinoDa = New SytaVan.NTSTextBoxNum
        Me.lbListinoA = New SytaVan.NTSLabel
        Me.lbListinoDa = New SytaVan.NTSLabel
        Me.lbArtA = New SytaVan.NTSLabel
        Me.lbArtDa = New SytaVan.NTSLabel
        Me.edArtA = New SytaVan.NTSTextBoxStr
        Me.edArtDa = New SytaVan.NTSTextBoxStr
        Me.cmdFxan = New SytaVan.NTSButton
        Me.cmdFxar = New SytaVan.NTSButton
        Me.edPromoA = New SytaVan.NTSTextBoxNum
        Me.edPromoDa = New SytaVan.NTSTextBoxNum
        Me.lbPromoA = New SytaVan.NTSLabel
        Me.lbPromoDa = New SytaVan.NTSLabel
        Me.edContoA = New SytaVan.NTSTextBoxNum
        Me.edContoDa = New SytaVan.NTSTextBoxNum
        Me.edDataA = New SytaVan.NTSTextBoxData
        Me.edDataDa = New SytaVan.NTSTextBoxData
        Me.lbAdata = New SytaVan.NTSLabel
        Me.lbDadata = New SytaVan.NTSLabel
        Me.lbAconto = New SytaVan.NTSLabel
        Me.lbDaconto = New SytaVan.NTSLabel
        Me.pnTop = New SytaVan.NTSPanel
        Me.lbCoddestIni = New SytaVan.NTSLabel
        Me.lbCoddestFin = New SytaVan.NTSLabel
        Me.edCoddestIni = New SytaVan.NTSTextBoxNum
        Me.edCoddestFin = New SytaVan.NTSTextBoxNum
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnfiltri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnfiltri.SuspendLayout()
        CType(Me.edClscanA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edClscanDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edClscarA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edClscarDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edListinoA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edListinoDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edArtA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edArtDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPromoA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPromoDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edContoA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edContoDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        CType(Me.edCoddestIni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCoddestFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.cmdSeleziona.Location = New System.Drawing.Point(644, 10)
        Me.cmdSeleziona.Name = "cmdSeleziona"
        Me.cmdSeleziona.NTSContextMenu = Nothing
        Me.cmdSeleziona.Size = New System.Drawing.Size(118, 23)
        Me.cmdSeleziona.TabIndex = 2
        Me.cmdSeleziona.Text = "&Seleziona"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(644, 38)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.NTSContextMenu = Nothing
        Me.cmdAnnulla.Size = New System.Drawing.Size(118, 23)
        Me.cmdAnnulla.TabIndex = 3
        Me.cmdAnnulla.Text = "&Annulla"
        '
        'pnfiltri
        '
        Me.pnfiltri.AllowDrop = True
        Me.pnfiltri.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnfiltri.Appearance.Options.UseBackColor = True
        Me.pnfiltri.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnfiltri.Controls.Add(Me.edCoddestFin)
        Me.pnfiltri.Controls.Add(Me.edCoddestIni)
        Me.pnfiltri.Controls.Add(Me.lbCoddestFin)
        Me.pnfiltri.Controls.Add(Me.lbCoddestIni)
        Me.pnfiltri.Controls.Add(Me.edClscanA)
        Me.pnfiltri.Controls.Add(Me.edClscanDa)
        Me.pnfiltri.Controls.Add(Me.lbClscanA)
        Me.pnfiltri.Controls.Add(Me.lbClscanDa)
        Me.pnfiltri.Controls.Add(Me.edClscarA)
        Me.pnfiltri.Controls.Add(Me.edClscarDa)
        Me.pnfiltri.Controls.Add(Me.lbClscarA)
        Me.pnfiltri.Controls.Add(Me.lbClscarDa)
        Me.pnfiltri.Controls.Add(Me.edListinoA)
        Me.pnfiltri.Controls.Add(Me.edListinoDa)
        Me.pnfiltri.Controls.Add(Me.lbListinoA)
        Me.pnfiltri.Controls.Add(Me.lbListinoDa)
        Me.pnfiltri.Controls.Add(Me.lbArtA)
        Me.pnfiltri.Controls.Add(Me.lbArtDa)
        Me.pnfiltri.Controls.Add(Me.edArtA)
        Me.pnfiltri.Controls.Add(Me.edArtDa)
        Me.pnfiltri.Controls.Add(Me.cmdFxan)
        Me.pnfiltri.Controls.Add(Me.cmdFxar)
        Me.pnfiltri.Controls.Add(Me.edPromoA)
        Me.pnfiltri.Controls.Add(Me.edPromoDa)
        Me.pnfiltri.Controls.Add(Me.lbPromoA)
        Me.pnfiltri.Controls.Add(Me.lbPromoDa)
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
        Me.pnfiltri.Size = New System.Drawing.Size(635, 234)
        Me.pnfiltri.TabIndex = 4
        '
        'edClscanA
        '
        Me.edClscanA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edClscanA.EditValue = "999"
        Me.edClscanA.Location = New System.Drawing.Point(453, 142)
        Me.edClscanA.Name = "edClscanA"
        Me.edClscanA.NTSDbField = ""
        Me.edClscanA.NTSFormat = "0"
        Me.edClscanA.NTSForzaVisZoom = False
        Me.edClscanA.NTSOldValue = "999"
        Me.edClscanA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edClscanA.Properties.Appearance.Options.UseBackColor = True
        Me.edClscanA.Properties.Appearance.Options.UseTextOptions = True
        Me.edClscanA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edClscanA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edClscanA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edClscanA.Properties.AutoHeight = False
        Me.edClscanA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edClscanA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edClscanA.Size = New System.Drawing.Size(53, 20)
        Me.edClscanA.TabIndex = 88
        Me.edClscanA.TextDec = New Decimal(New Integer() {999, 0, 0, 0})
        Me.edClscanA.TextInt = 999
        '
        'edClscanDa
        '
        Me.edClscanDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edClscanDa.EditValue = "0"
        Me.edClscanDa.Location = New System.Drawing.Point(137, 142)
        Me.edClscanDa.Name = "edClscanDa"
        Me.edClscanDa.NTSDbField = ""
        Me.edClscanDa.NTSFormat = "0"
        Me.edClscanDa.NTSForzaVisZoom = False
        Me.edClscanDa.NTSOldValue = ""
        Me.edClscanDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edClscanDa.Properties.Appearance.Options.UseBackColor = True
        Me.edClscanDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edClscanDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edClscanDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edClscanDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edClscanDa.Properties.AutoHeight = False
        Me.edClscanDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edClscanDa.Properties.MaxLength = 65536
        Me.edClscanDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edClscanDa.Size = New System.Drawing.Size(53, 20)
        Me.edClscanDa.TabIndex = 87
        Me.edClscanDa.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edClscanDa.TextInt = 0
        '
        'lbClscanA
        '
        Me.lbClscanA.AutoSize = True
        Me.lbClscanA.BackColor = System.Drawing.Color.Transparent
        Me.lbClscanA.Location = New System.Drawing.Point(331, 145)
        Me.lbClscanA.Name = "lbClscanA"
        Me.lbClscanA.NTSDbField = ""
        Me.lbClscanA.Size = New System.Drawing.Size(104, 13)
        Me.lbClscanA.TabIndex = 86
        Me.lbClscanA.Text = "a cl. sconto Cli./For."
        Me.lbClscanA.Tooltip = ""
        Me.lbClscanA.UseMnemonic = False
        '
        'lbClscanDa
        '
        Me.lbClscanDa.AutoSize = True
        Me.lbClscanDa.BackColor = System.Drawing.Color.Transparent
        Me.lbClscanDa.Location = New System.Drawing.Point(10, 145)
        Me.lbClscanDa.Name = "lbClscanDa"
        Me.lbClscanDa.NTSDbField = ""
        Me.lbClscanDa.Size = New System.Drawing.Size(111, 13)
        Me.lbClscanDa.TabIndex = 85
        Me.lbClscanDa.Text = "Da cl. sconto Cli./For."
        Me.lbClscanDa.Tooltip = ""
        Me.lbClscanDa.UseMnemonic = False
        '
        'edClscarA
        '
        Me.edClscarA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edClscarA.EditValue = "999"
        Me.edClscarA.Location = New System.Drawing.Point(453, 120)
        Me.edClscarA.Name = "edClscarA"
        Me.edClscarA.NTSDbField = ""
        Me.edClscarA.NTSFormat = "0"
        Me.edClscarA.NTSForzaVisZoom = False
        Me.edClscarA.NTSOldValue = "999"
        Me.edClscarA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edClscarA.Properties.Appearance.Options.UseBackColor = True
        Me.edClscarA.Properties.Appearance.Options.UseTextOptions = True
        Me.edClscarA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edClscarA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edClscarA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edClscarA.Properties.AutoHeight = False
        Me.edClscarA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edClscarA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edClscarA.Size = New System.Drawing.Size(53, 20)
        Me.edClscarA.TabIndex = 84
        Me.edClscarA.TextDec = New Decimal(New Integer() {999, 0, 0, 0})
        Me.edClscarA.TextInt = 999
        '
        'edClscarDa
        '
        Me.edClscarDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edClscarDa.EditValue = "0"
        Me.edClscarDa.Location = New System.Drawing.Point(137, 120)
        Me.edClscarDa.Name = "edClscarDa"
        Me.edClscarDa.NTSDbField = ""
        Me.edClscarDa.NTSFormat = "0"
        Me.edClscarDa.NTSForzaVisZoom = False
        Me.edClscarDa.NTSOldValue = ""
        Me.edClscarDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edClscarDa.Properties.Appearance.Options.UseBackColor = True
        Me.edClscarDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edClscarDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edClscarDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edClscarDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edClscarDa.Properties.AutoHeight = False
        Me.edClscarDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edClscarDa.Properties.MaxLength = 65536
        Me.edClscarDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edClscarDa.Size = New System.Drawing.Size(53, 20)
        Me.edClscarDa.TabIndex = 83
        Me.edClscarDa.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edClscarDa.TextInt = 0
        '
        'lbClscarA
        '
        Me.lbClscarA.AutoSize = True
        Me.lbClscarA.BackColor = System.Drawing.Color.Transparent
        Me.lbClscarA.Location = New System.Drawing.Point(331, 123)
        Me.lbClscarA.Name = "lbClscarA"
        Me.lbClscarA.NTSDbField = ""
        Me.lbClscarA.Size = New System.Drawing.Size(100, 13)
        Me.lbClscarA.TabIndex = 82
        Me.lbClscarA.Text = "a cl. sconto articolo"
        Me.lbClscarA.Tooltip = ""
        Me.lbClscarA.UseMnemonic = False
        '
        'lbClscarDa
        '
        Me.lbClscarDa.AutoSize = True
        Me.lbClscarDa.BackColor = System.Drawing.Color.Transparent
        Me.lbClscarDa.Location = New System.Drawing.Point(10, 123)
        Me.lbClscarDa.Name = "lbClscarDa"
        Me.lbClscarDa.NTSDbField = ""
        Me.lbClscarDa.Size = New System.Drawing.Size(107, 13)
        Me.lbClscarDa.TabIndex = 81
        Me.lbClscarDa.Text = "Da cl. sconto articolo"
        Me.lbClscarDa.Tooltip = ""
        Me.lbClscarDa.UseMnemonic = False
        '
        'edListinoA
        '
        Me.edListinoA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edListinoA.EditValue = "9999"
        Me.edListinoA.Location = New System.Drawing.Point(453, 98)
        Me.edListinoA.Name = "edListinoA"
        Me.edListinoA.NTSDbField = ""
        Me.edListinoA.NTSFormat = "0"
        Me.edListinoA.NTSForzaVisZoom = False
        Me.edListinoA.NTSOldValue = "9999"
        Me.edListinoA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edListinoA.Properties.Appearance.Options.UseBackColor = True
        Me.edListinoA.Properties.Appearance.Options.UseTextOptions = True
        Me.edListinoA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edListinoA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edListinoA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edListinoA.Properties.AutoHeight = False
        Me.edListinoA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edListinoA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edListinoA.Size = New System.Drawing.Size(84, 20)
        Me.edListinoA.TabIndex = 80
        Me.edListinoA.TextDec = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.edListinoA.TextInt = 9999
        '
        'edListinoDa
        '
        Me.edListinoDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edListinoDa.EditValue = "0"
        Me.edListinoDa.Location = New System.Drawing.Point(137, 98)
        Me.edListinoDa.Name = "edListinoDa"
        Me.edListinoDa.NTSDbField = ""
        Me.edListinoDa.NTSFormat = "0"
        Me.edListinoDa.NTSForzaVisZoom = False
        Me.edListinoDa.NTSOldValue = ""
        Me.edListinoDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edListinoDa.Properties.Appearance.Options.UseBackColor = True
        Me.edListinoDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edListinoDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edListinoDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edListinoDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edListinoDa.Properties.AutoHeight = False
        Me.edListinoDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edListinoDa.Properties.MaxLength = 65536
        Me.edListinoDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edListinoDa.Size = New System.Drawing.Size(84, 20)
        Me.edListinoDa.TabIndex = 79
        Me.edListinoDa.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edListinoDa.TextInt = 0
        '
        'lbListinoA
        '
        Me.lbListinoA.AutoSize = True
        Me.lbListinoA.BackColor = System.Drawing.Color.Transparent
        Me.lbListinoA.Location = New System.Drawing.Point(331, 101)
        Me.lbListinoA.Name = "lbListinoA"
        Me.lbListinoA.NTSDbField = ""
        Me.lbListinoA.Size = New System.Drawing.Size(43, 13)
        Me.lbListinoA.TabIndex = 78
        Me.lbListinoA.Text = "a listino"
        Me.lbListinoA.Tooltip = ""
        Me.lbListinoA.UseMnemonic = False
        '
        'lbListinoDa
        '
        Me.lbListinoDa.AutoSize = True
        Me.lbListinoDa.BackColor = System.Drawing.Color.Transparent
        Me.lbListinoDa.Location = New System.Drawing.Point(10, 101)
        Me.lbListinoDa.Name = "lbListinoDa"
        Me.lbListinoDa.NTSDbField = ""
        Me.lbListinoDa.Size = New System.Drawing.Size(50, 13)
        Me.lbListinoDa.TabIndex = 77
        Me.lbListinoDa.Text = "Da listino"
        Me.lbListinoDa.Tooltip = ""
        Me.lbListinoDa.UseMnemonic = False
        '
        'lbArtA
        '
        Me.lbArtA.AutoSize = True
        Me.lbArtA.BackColor = System.Drawing.Color.Transparent
        Me.lbArtA.Location = New System.Drawing.Point(331, 13)
        Me.lbArtA.Name = "lbArtA"
        Me.lbArtA.NTSDbField = ""
        Me.lbArtA.Size = New System.Drawing.Size(57, 13)
        Me.lbArtA.TabIndex = 76
        Me.lbArtA.Text = "ad articolo"
        Me.lbArtA.Tooltip = ""
        Me.lbArtA.UseMnemonic = False
        '
        'lbArtDa
        '
        Me.lbArtDa.AutoSize = True
        Me.lbArtDa.BackColor = System.Drawing.Color.Transparent
        Me.lbArtDa.Location = New System.Drawing.Point(10, 13)
        Me.lbArtDa.Name = "lbArtDa"
        Me.lbArtDa.NTSDbField = ""
        Me.lbArtDa.Size = New System.Drawing.Size(58, 13)
        Me.lbArtDa.TabIndex = 75
        Me.lbArtDa.Text = "Da articolo"
        Me.lbArtDa.Tooltip = ""
        Me.lbArtDa.UseMnemonic = False
        '
        'edArtA
        '
        Me.edArtA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edArtA.EditValue = "ZZZZZZZZZZZZZZZZZZ"
        Me.edArtA.Location = New System.Drawing.Point(453, 10)
        Me.edArtA.Name = "edArtA"
        Me.edArtA.NTSDbField = ""
        Me.edArtA.NTSForzaVisZoom = False
        Me.edArtA.NTSOldValue = "ZZZZZZZZZZZZZZZZZZ"
        Me.edArtA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edArtA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edArtA.Properties.AutoHeight = False
        Me.edArtA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edArtA.Properties.MaxLength = 65536
        Me.edArtA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edArtA.Size = New System.Drawing.Size(176, 20)
        Me.edArtA.TabIndex = 74
        Me.edArtA.TextStr = "ZZZZZZZZZZZZZZZZZZ"
        '
        'edArtDa
        '
        Me.edArtDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edArtDa.EditValue = ""
        Me.edArtDa.Location = New System.Drawing.Point(137, 10)
        Me.edArtDa.Name = "edArtDa"
        Me.edArtDa.NTSDbField = ""
        Me.edArtDa.NTSForzaVisZoom = False
        Me.edArtDa.NTSOldValue = ""
        Me.edArtDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edArtDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edArtDa.Properties.AutoHeight = False
        Me.edArtDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edArtDa.Properties.MaxLength = 65536
        Me.edArtDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edArtDa.Size = New System.Drawing.Size(176, 20)
        Me.edArtDa.TabIndex = 73
        Me.edArtDa.TextStr = ""
        '
        'cmdFxan
        '
        Me.cmdFxan.ImageText = ""
        Me.cmdFxan.Location = New System.Drawing.Point(137, 201)
        Me.cmdFxan.Name = "cmdFxan"
        Me.cmdFxan.NTSContextMenu = Nothing
        Me.cmdFxan.Size = New System.Drawing.Size(142, 23)
        Me.cmdFxan.TabIndex = 60
        Me.cmdFxan.Text = "Filtri Clienti/Fornitori"
        '
        'cmdFxar
        '
        Me.cmdFxar.ImageText = ""
        Me.cmdFxar.Location = New System.Drawing.Point(453, 201)
        Me.cmdFxar.Name = "cmdFxar"
        Me.cmdFxar.NTSContextMenu = Nothing
        Me.cmdFxar.Size = New System.Drawing.Size(142, 23)
        Me.cmdFxar.TabIndex = 59
        Me.cmdFxar.Text = "Filtri articolo"
        '
        'edPromoA
        '
        Me.edPromoA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPromoA.EditValue = "9999"
        Me.edPromoA.Location = New System.Drawing.Point(453, 76)
        Me.edPromoA.Name = "edPromoA"
        Me.edPromoA.NTSDbField = ""
        Me.edPromoA.NTSFormat = "0"
        Me.edPromoA.NTSForzaVisZoom = False
        Me.edPromoA.NTSOldValue = "9999"
        Me.edPromoA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPromoA.Properties.Appearance.Options.UseBackColor = True
        Me.edPromoA.Properties.Appearance.Options.UseTextOptions = True
        Me.edPromoA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPromoA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPromoA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPromoA.Properties.AutoHeight = False
        Me.edPromoA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edPromoA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPromoA.Size = New System.Drawing.Size(53, 20)
        Me.edPromoA.TabIndex = 54
        Me.edPromoA.TextDec = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.edPromoA.TextInt = 9999
        '
        'edPromoDa
        '
        Me.edPromoDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPromoDa.EditValue = "0"
        Me.edPromoDa.Location = New System.Drawing.Point(137, 76)
        Me.edPromoDa.Name = "edPromoDa"
        Me.edPromoDa.NTSDbField = ""
        Me.edPromoDa.NTSFormat = "0"
        Me.edPromoDa.NTSForzaVisZoom = False
        Me.edPromoDa.NTSOldValue = ""
        Me.edPromoDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPromoDa.Properties.Appearance.Options.UseBackColor = True
        Me.edPromoDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edPromoDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPromoDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPromoDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPromoDa.Properties.AutoHeight = False
        Me.edPromoDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edPromoDa.Properties.MaxLength = 65536
        Me.edPromoDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPromoDa.Size = New System.Drawing.Size(53, 20)
        Me.edPromoDa.TabIndex = 53
        Me.edPromoDa.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edPromoDa.TextInt = 0
        '
        'lbPromoA
        '
        Me.lbPromoA.AutoSize = True
        Me.lbPromoA.BackColor = System.Drawing.Color.Transparent
        Me.lbPromoA.Location = New System.Drawing.Point(331, 79)
        Me.lbPromoA.Name = "lbPromoA"
        Me.lbPromoA.NTSDbField = ""
        Me.lbPromoA.Size = New System.Drawing.Size(71, 13)
        Me.lbPromoA.TabIndex = 52
        Me.lbPromoA.Text = "a promozione"
        Me.lbPromoA.Tooltip = ""
        Me.lbPromoA.UseMnemonic = False
        '
        'lbPromoDa
        '
        Me.lbPromoDa.AutoSize = True
        Me.lbPromoDa.BackColor = System.Drawing.Color.Transparent
        Me.lbPromoDa.Location = New System.Drawing.Point(10, 79)
        Me.lbPromoDa.Name = "lbPromoDa"
        Me.lbPromoDa.NTSDbField = ""
        Me.lbPromoDa.Size = New System.Drawing.Size(78, 13)
        Me.lbPromoDa.TabIndex = 51
        Me.lbPromoDa.Text = "Da promozione"
        Me.lbPromoDa.Tooltip = ""
        Me.lbPromoDa.UseMnemonic = False
        '
        'edContoA
        '
        Me.edContoA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edContoA.EditValue = "999999999"
        Me.edContoA.Location = New System.Drawing.Point(453, 32)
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
        Me.edContoA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edContoA.Properties.MaxLength = 65536
        Me.edContoA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edContoA.Size = New System.Drawing.Size(84, 20)
        Me.edContoA.TabIndex = 46
        Me.edContoA.TextDec = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.edContoA.TextInt = 999999999
        '
        'edContoDa
        '
        Me.edContoDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edContoDa.EditValue = "0"
        Me.edContoDa.Location = New System.Drawing.Point(137, 32)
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
        Me.edContoDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edContoDa.Properties.MaxLength = 65536
        Me.edContoDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edContoDa.Size = New System.Drawing.Size(84, 20)
        Me.edContoDa.TabIndex = 45
        Me.edContoDa.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edContoDa.TextInt = 0
        '
        'edDataA
        '
        Me.edDataA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataA.EditValue = "01/01/1900"
        Me.edDataA.Location = New System.Drawing.Point(453, 54)
        Me.edDataA.Name = "edDataA"
        Me.edDataA.NTSDbField = ""
        Me.edDataA.NTSForzaVisZoom = False
        Me.edDataA.NTSOldValue = ""
        Me.edDataA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDataA.Properties.Appearance.Options.UseBackColor = True
        Me.edDataA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDataA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDataA.Properties.AutoHeight = False
        Me.edDataA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDataA.Properties.MaxLength = 65536
        Me.edDataA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataA.Size = New System.Drawing.Size(84, 20)
        Me.edDataA.TabIndex = 14
        Me.edDataA.TextData = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'edDataDa
        '
        Me.edDataDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataDa.EditValue = "01/01/1900"
        Me.edDataDa.Location = New System.Drawing.Point(137, 54)
        Me.edDataDa.Name = "edDataDa"
        Me.edDataDa.NTSDbField = ""
        Me.edDataDa.NTSForzaVisZoom = False
        Me.edDataDa.NTSOldValue = ""
        Me.edDataDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDataDa.Properties.Appearance.Options.UseBackColor = True
        Me.edDataDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDataDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDataDa.Properties.AutoHeight = False
        Me.edDataDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDataDa.Properties.MaxLength = 65536
        Me.edDataDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataDa.Size = New System.Drawing.Size(84, 20)
        Me.edDataDa.TabIndex = 13
        Me.edDataDa.TextData = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'lbAdata
        '
        Me.lbAdata.AutoSize = True
        Me.lbAdata.BackColor = System.Drawing.Color.Transparent
        Me.lbAdata.Location = New System.Drawing.Point(331, 57)
        Me.lbAdata.Name = "lbAdata"
        Me.lbAdata.NTSDbField = ""
        Me.lbAdata.Size = New System.Drawing.Size(38, 13)
        Me.lbAdata.TabIndex = 12
        Me.lbAdata.Text = "a data"
        Me.lbAdata.Tooltip = ""
        Me.lbAdata.UseMnemonic = False
        '
        'lbDadata
        '
        Me.lbDadata.AutoSize = True
        Me.lbDadata.BackColor = System.Drawing.Color.Transparent
        Me.lbDadata.Location = New System.Drawing.Point(10, 57)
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
        Me.lbAconto.Location = New System.Drawing.Point(331, 35)
        Me.lbAconto.Name = "lbAconto"
        Me.lbAconto.NTSDbField = ""
        Me.lbAconto.Size = New System.Drawing.Size(43, 13)
        Me.lbAconto.TabIndex = 8
        Me.lbAconto.Text = "a conto"
        Me.lbAconto.Tooltip = ""
        Me.lbAconto.UseMnemonic = False
        '
        'lbDaconto
        '
        Me.lbDaconto.AutoSize = True
        Me.lbDaconto.BackColor = System.Drawing.Color.Transparent
        Me.lbDaconto.Location = New System.Drawing.Point(10, 35)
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
        Me.pnTop.Size = New System.Drawing.Size(769, 234)
        Me.pnTop.TabIndex = 50
        '
        'lbCoddestIni
        '
        Me.lbCoddestIni.AutoSize = True
        Me.lbCoddestIni.BackColor = System.Drawing.Color.Transparent
        Me.lbCoddestIni.Location = New System.Drawing.Point(10, 167)
        Me.lbCoddestIni.Name = "lbCoddestIni"
        Me.lbCoddestIni.NTSDbField = ""
        Me.lbCoddestIni.Size = New System.Drawing.Size(121, 13)
        Me.lbCoddestIni.TabIndex = 89
        Me.lbCoddestIni.Text = "Da destinazione diversa"
        Me.lbCoddestIni.Tooltip = ""
        Me.lbCoddestIni.UseMnemonic = False
        '
        'lbCoddestFin
        '
        Me.lbCoddestFin.AutoSize = True
        Me.lbCoddestFin.BackColor = System.Drawing.Color.Transparent
        Me.lbCoddestFin.Location = New System.Drawing.Point(331, 167)
        Me.lbCoddestFin.Name = "lbCoddestFin"
        Me.lbCoddestFin.NTSDbField = ""
        Me.lbCoddestFin.Size = New System.Drawing.Size(114, 13)
        Me.lbCoddestFin.TabIndex = 90
        Me.lbCoddestFin.Text = "a destinazione diversa"
        Me.lbCoddestFin.Tooltip = ""
        Me.lbCoddestFin.UseMnemonic = False
        '
        'edCoddestIni
        '
        Me.edCoddestIni.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCoddestIni.EditValue = "0"
        Me.edCoddestIni.Location = New System.Drawing.Point(137, 164)
        Me.edCoddestIni.Name = "edCoddestIni"
        Me.edCoddestIni.NTSDbField = ""
        Me.edCoddestIni.NTSFormat = "0"
        Me.edCoddestIni.NTSForzaVisZoom = False
        Me.edCoddestIni.NTSOldValue = ""
        Me.edCoddestIni.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edCoddestIni.Properties.Appearance.Options.UseBackColor = True
        Me.edCoddestIni.Properties.Appearance.Options.UseTextOptions = True
        Me.edCoddestIni.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCoddestIni.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCoddestIni.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCoddestIni.Properties.AutoHeight = False
        Me.edCoddestIni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCoddestIni.Properties.MaxLength = 65536
        Me.edCoddestIni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCoddestIni.Size = New System.Drawing.Size(84, 20)
        Me.edCoddestIni.TabIndex = 91
        Me.edCoddestIni.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edCoddestIni.TextInt = 0
        '
        'edCoddestFin
        '
        Me.edCoddestFin.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCoddestFin.EditValue = "999999999"
        Me.edCoddestFin.Location = New System.Drawing.Point(453, 164)
        Me.edCoddestFin.Name = "edCoddestFin"
        Me.edCoddestFin.NTSDbField = ""
        Me.edCoddestFin.NTSFormat = "0"
        Me.edCoddestFin.NTSForzaVisZoom = False
        Me.edCoddestFin.NTSOldValue = "999999999"
        Me.edCoddestFin.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edCoddestFin.Properties.Appearance.Options.UseBackColor = True
        Me.edCoddestFin.Properties.Appearance.Options.UseTextOptions = True
        Me.edCoddestFin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCoddestFin.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCoddestFin.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCoddestFin.Properties.AutoHeight = False
        Me.edCoddestFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCoddestFin.Properties.MaxLength = 65536
        Me.edCoddestFin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCoddestFin.Size = New System.Drawing.Size(84, 20)
        Me.edCoddestFin.TabIndex = 92
        Me.edCoddestFin.TextDec = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.edCoddestFin.TextInt = 999999999
        '
        'FRMDKSELI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.cmdAnnulla
        Me.ClientSize = New System.Drawing.Size(769, 234)
        Me.Controls.Add(Me.pnTop)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMDKSELI"
        Me.Text = "SELEZIONE LISTINI"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnfiltri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnfiltri.ResumeLayout(False)
        Me.pnfiltri.PerformLayout()
        CType(Me.edClscanA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edClscanDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edClscarA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edClscarDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edListinoA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edListinoDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edArtA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edArtDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPromoA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPromoDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edContoA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edContoDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDataA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDataDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        CType(Me.edCoddestIni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCoddestFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents cmdSeleziona As SytaVan.NTSButton
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents pnfiltri As SytaVan.NTSPanel
    Public WithEvents lbAdata As SytaVan.NTSLabel
    Public WithEvents lbDadata As SytaVan.NTSLabel
    Public WithEvents lbAconto As SytaVan.NTSLabel
    Public WithEvents lbDaconto As SytaVan.NTSLabel
    Public WithEvents edDataA As SytaVan.NTSTextBoxData
    Public WithEvents edDataDa As SytaVan.NTSTextBoxData
    Public WithEvents edContoA As SytaVan.NTSTextBoxNum
    Public WithEvents edContoDa As SytaVan.NTSTextBoxNum
    Public WithEvents pnTop As SytaVan.NTSPanel
    Public WithEvents edPromoA As SytaVan.NTSTextBoxNum
    Public WithEvents edPromoDa As SytaVan.NTSTextBoxNum
    Public WithEvents lbPromoA As SytaVan.NTSLabel
    Public WithEvents lbPromoDa As SytaVan.NTSLabel
    Public WithEvents cmdFxar As SytaVan.NTSButton
    Public WithEvents cmdFxan As SytaVan.NTSButton
    Public WithEvents edListinoA As SytaVan.NTSTextBoxNum
    Public WithEvents edListinoDa As SytaVan.NTSTextBoxNum
    Public WithEvents lbListinoA As SytaVan.NTSLabel
    Public WithEvents lbListinoDa As SytaVan.NTSLabel
    Public WithEvents lbArtA As SytaVan.NTSLabel
    Public WithEvents lbArtDa As SytaVan.NTSLabel
    Public WithEvents edArtA As SytaVan.NTSTextBoxStr
    Public WithEvents edArtDa As SytaVan.NTSTextBoxStr
    Public WithEvents edClscanA As SytaVan.NTSTextBoxNum
    Public WithEvents edClscanDa As SytaVan.NTSTextBoxNum
    Public WithEvents lbClscanA As SytaVan.NTSLabel
    Public WithEvents lbClscanDa As SytaVan.NTSLabel
    Public WithEvents edClscarA As SytaVan.NTSTextBoxNum
    Public WithEvents edClscarDa As SytaVan.NTSTextBoxNum
    Public WithEvents lbClscarA As SytaVan.NTSLabel
    Public WithEvents lbClscarDa As SytaVan.NTSLabel
    Public WithEvents edCoddestIni As SytaVan.NTSTextBoxNum
    Public WithEvents lbCoddestFin As SytaVan.NTSLabel
    Public WithEvents lbCoddestIni As SytaVan.NTSLabel
    Public WithEvents edCoddestFin As SytaVan.NTSTextBoxNum
End Class
