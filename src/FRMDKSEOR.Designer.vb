Partial Class FRMDKSEOR
    Inherits SytaVan.FRM__CHIL
#Region " Codice generato da Progettazione Windows Form "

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
    Public WithEvents pnTop As SytaVan.NTSPanel
    Public WithEvents lbTipork As SytaVan.NTSLabel
    Public WithEvents cbTipork As SytaVan.NTSComboBox
    Public WithEvents lbEvaso As SytaVan.NTSLabel
    Public WithEvents cbEvaso As SytaVan.NTSComboBox
    Public WithEvents lbStato As SytaVan.NTSLabel
    Public WithEvents cbStato As SytaVan.NTSComboBox
    Public WithEvents lbContoDa As SytaVan.NTSLabel
    Public WithEvents edContoDa As SytaVan.NTSTextBoxNum
    Public WithEvents lbContoA As SytaVan.NTSLabel
    Public WithEvents edContoA As SytaVan.NTSTextBoxNum
    Public WithEvents lbArtDa As SytaVan.NTSLabel
    Public WithEvents edArtDa As SytaVan.NTSTextBoxStr
    Public WithEvents lbArtA As SytaVan.NTSLabel
    Public WithEvents edArtA As SytaVan.NTSTextBoxStr
    Public WithEvents lbNumDa As SytaVan.NTSLabel
    Public WithEvents edNumDa As SytaVan.NTSTextBoxNum
    Public WithEvents lbNumA As SytaVan.NTSLabel
    Public WithEvents edNumA As SytaVan.NTSTextBoxNum
    Public WithEvents lbMagazDa As SytaVan.NTSLabel
    Public WithEvents edMagazDa As SytaVan.NTSTextBoxNum
    Public WithEvents lbMagazA As SytaVan.NTSLabel
    Public WithEvents edMagazA As SytaVan.NTSTextBoxNum
    Public WithEvents lbDataDa As SytaVan.NTSLabel
    Public WithEvents edDataDa As SytaVan.NTSTextBoxData
    Public WithEvents lbDataA As SytaVan.NTSLabel
    Public WithEvents edDataA As SytaVan.NTSTextBoxData
    Public WithEvents lbDatConsDa As SytaVan.NTSLabel
    Public WithEvents edDatConsDa As SytaVan.NTSTextBoxData
    Public WithEvents lbDatConsA As SytaVan.NTSLabel
    Public WithEvents edDatConsA As SytaVan.NTSTextBoxData
    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Public Overridable Sub InitializeComponent()
        Me.cmdSeleziona = New SytaVan.NTSButton
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.pnfiltri = New SytaVan.NTSPanel
        Me.pnTop = New SytaVan.NTSPanel
        Me.lbTipork = New SytaVan.NTSLabel
        Me.cbTipork = New SytaVan.NTSComboBox
        Me.lbEvaso = New SytaVan.NTSLabel
        Me.cbEvaso = New SytaVan.NTSComboBox
        Me.lbStato = New SytaVan.NTSLabel
        Me.cbStato = New SytaVan.NTSComboBox
        Me.lbContoDa = New SytaVan.NTSLabel
        Me.edContoDa = New SytaVan.NTSTextBoxNum
        Me.lbContoA = New SytaVan.NTSLabel
        Me.edContoA = New SytaVan.NTSTextBoxNum
        Me.lbArtDa = New SytaVan.NTSLabel
        Me.edArtDa = New SytaVan.NTSTextBoxStr
        Me.lbArtA = New SytaVan.NTSLabel
        Me.edArtA = New SytaVan.NTSTextBoxStr
        Me.lbNumDa = New SytaVan.NTSLabel
        Me.edNumDa = New SytaVan.NTSTextBoxNum
        Me.lbNumA = New SytaVan.NTSLabel
        Me.edNumA = New SytaVan.NTSTextBoxNum
        Me.lbMagazDa = New SytaVan.NTSLabel
        Me.edMagazDa = New SytaVan.NTSTextBoxNum
        Me.lbMagazA = New SytaVan.NTSLabel
        Me.edMagazA = New SytaVan.NTSTextBoxNum
        Me.lbDataDa = New SytaVan.NTSLabel
        Me.edDataDa = New SytaVan.NTSTextBoxData
        Me.lbDataA = New SytaVan.NTSLabel
        Me.edDataA = New SytaVan.NTSTextBoxData
        Me.lbDatConsDa = New SytaVan.NTSLabel
        Me.edDatConsDa = New SytaVan.NTSTextBoxData
        Me.lbDatConsA = New SytaVan.NTSLabel
        Me.edDatConsA = New SytaVan.NTSTextBoxData
        CType(Me.pnfiltri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnfiltri.SuspendLayout()
        CType(Me.cbTipork.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbEvaso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbStato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edContoDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edContoA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edArtDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edArtA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNumDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNumA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edMagazDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edMagazA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatConsDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatConsA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdSeleziona
        '
        Me.cmdSeleziona.ImageText = ""
        Me.cmdSeleziona.Location = New System.Drawing.Point(381, 12)
        Me.cmdSeleziona.Name = "cmdSeleziona"
        Me.cmdSeleziona.Size = New System.Drawing.Size(79, 22)
        Me.cmdSeleziona.TabIndex = 2
        Me.cmdSeleziona.Text = "&Seleziona"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(381, 40)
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
        Me.pnfiltri.Controls.Add(Me.lbTipork)
        Me.pnfiltri.Controls.Add(Me.cbTipork)
        Me.pnfiltri.Controls.Add(Me.lbEvaso)
        Me.pnfiltri.Controls.Add(Me.cbEvaso)
        Me.pnfiltri.Controls.Add(Me.lbStato)
        Me.pnfiltri.Controls.Add(Me.cbStato)
        Me.pnfiltri.Controls.Add(Me.lbContoDa)
        Me.pnfiltri.Controls.Add(Me.edContoDa)
        Me.pnfiltri.Controls.Add(Me.lbContoA)
        Me.pnfiltri.Controls.Add(Me.edContoA)
        Me.pnfiltri.Controls.Add(Me.lbArtDa)
        Me.pnfiltri.Controls.Add(Me.edArtDa)
        Me.pnfiltri.Controls.Add(Me.lbArtA)
        Me.pnfiltri.Controls.Add(Me.edArtA)
        Me.pnfiltri.Controls.Add(Me.lbNumDa)
        Me.pnfiltri.Controls.Add(Me.edNumDa)
        Me.pnfiltri.Controls.Add(Me.lbNumA)
        Me.pnfiltri.Controls.Add(Me.edNumA)
        Me.pnfiltri.Controls.Add(Me.lbMagazDa)
        Me.pnfiltri.Controls.Add(Me.edMagazDa)
        Me.pnfiltri.Controls.Add(Me.lbMagazA)
        Me.pnfiltri.Controls.Add(Me.edMagazA)
        Me.pnfiltri.Controls.Add(Me.lbDataDa)
        Me.pnfiltri.Controls.Add(Me.edDataDa)
        Me.pnfiltri.Controls.Add(Me.lbDataA)
        Me.pnfiltri.Controls.Add(Me.edDataA)
        Me.pnfiltri.Controls.Add(Me.lbDatConsDa)
        Me.pnfiltri.Controls.Add(Me.edDatConsDa)
        Me.pnfiltri.Controls.Add(Me.lbDatConsA)
        Me.pnfiltri.Controls.Add(Me.edDatConsA)
        Me.pnfiltri.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnfiltri.Location = New System.Drawing.Point(3, 0)
        Me.pnfiltri.Name = "pnfiltri"
        Me.pnfiltri.Size = New System.Drawing.Size(364, 194)
        Me.pnfiltri.TabIndex = 4
        '
        'lbTipork
        '
        Me.lbTipork.AutoSize = True
        Me.lbTipork.BackColor = System.Drawing.Color.Transparent
        Me.lbTipork.Location = New System.Drawing.Point(10, 15)
        Me.lbTipork.Name = "lbTipork"
        Me.lbTipork.NTSDbField = ""
        Me.lbTipork.Size = New System.Drawing.Size(27, 13)
        Me.lbTipork.TabIndex = 40
        Me.lbTipork.Text = "Tipo"
        Me.lbTipork.Tooltip = ""
        Me.lbTipork.UseMnemonic = False
        '
        'cbTipork
        '
        Me.cbTipork.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbTipork.DataSource = Nothing
        Me.cbTipork.DisplayMember = ""
        Me.cbTipork.Location = New System.Drawing.Point(100, 12)
        Me.cbTipork.Name = "cbTipork"
        Me.cbTipork.NTSDbField = ""
        Me.cbTipork.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTipork.Properties.DropDownRows = 30
        Me.cbTipork.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbTipork.SelectedValue = ""
        Me.cbTipork.Size = New System.Drawing.Size(84, 20)
        Me.cbTipork.TabIndex = 11
        Me.cbTipork.ValueMember = ""
        '
        'lbEvaso
        '
        Me.lbEvaso.AutoSize = True
        Me.lbEvaso.BackColor = System.Drawing.Color.Transparent
        Me.lbEvaso.Location = New System.Drawing.Point(192, 15)
        Me.lbEvaso.Name = "lbEvaso"
        Me.lbEvaso.NTSDbField = ""
        Me.lbEvaso.Size = New System.Drawing.Size(36, 13)
        Me.lbEvaso.TabIndex = 42
        Me.lbEvaso.Text = "Evaso"
        Me.lbEvaso.Tooltip = ""
        Me.lbEvaso.UseMnemonic = False
        '
        'cbEvaso
        '
        Me.cbEvaso.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbEvaso.DataSource = Nothing
        Me.cbEvaso.DisplayMember = ""
        Me.cbEvaso.Location = New System.Drawing.Point(272, 12)
        Me.cbEvaso.Name = "cbEvaso"
        Me.cbEvaso.NTSDbField = ""
        Me.cbEvaso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbEvaso.Properties.DropDownRows = 30
        Me.cbEvaso.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbEvaso.SelectedValue = ""
        Me.cbEvaso.Size = New System.Drawing.Size(84, 20)
        Me.cbEvaso.TabIndex = 13
        Me.cbEvaso.ValueMember = ""
        '
        'lbStato
        '
        Me.lbStato.AutoSize = True
        Me.lbStato.BackColor = System.Drawing.Color.Transparent
        Me.lbStato.Location = New System.Drawing.Point(192, 15)
        Me.lbStato.Name = "lbStato"
        Me.lbStato.NTSDbField = ""
        Me.lbStato.Size = New System.Drawing.Size(32, 13)
        Me.lbStato.TabIndex = 44
        Me.lbStato.Text = "Stato"
        Me.lbStato.Tooltip = ""
        Me.lbStato.UseMnemonic = False
        '
        'cbStato
        '
        Me.cbStato.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStato.DataSource = Nothing
        Me.cbStato.DisplayMember = ""
        Me.cbStato.Location = New System.Drawing.Point(272, 12)
        Me.cbStato.Name = "cbStato"
        Me.cbStato.NTSDbField = ""
        Me.cbStato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbStato.Properties.DropDownRows = 30
        Me.cbStato.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbStato.SelectedValue = ""
        Me.cbStato.Size = New System.Drawing.Size(84, 20)
        Me.cbStato.TabIndex = 15
        Me.cbStato.ValueMember = ""
        '
        'lbContoDa
        '
        Me.lbContoDa.AutoSize = True
        Me.lbContoDa.BackColor = System.Drawing.Color.Transparent
        Me.lbContoDa.Location = New System.Drawing.Point(10, 40)
        Me.lbContoDa.Name = "lbContoDa"
        Me.lbContoDa.NTSDbField = ""
        Me.lbContoDa.Size = New System.Drawing.Size(75, 13)
        Me.lbContoDa.TabIndex = 46
        Me.lbContoDa.Text = "Da conto"
        Me.lbContoDa.Tooltip = ""
        Me.lbContoDa.UseMnemonic = False
        '
        'edContoDa
        '
        Me.edContoDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edContoDa.EditValue = "0"
        Me.edContoDa.Location = New System.Drawing.Point(100, 37)
        Me.edContoDa.Name = "edContoDa"
        Me.edContoDa.NTSDbField = ""
        Me.edContoDa.NTSFormat = "0"
        Me.edContoDa.NTSForzaVisZoom = False
        Me.edContoDa.NTSOldValue = "0"
        Me.edContoDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edContoDa.Properties.Appearance.Options.UseBackColor = True
        Me.edContoDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edContoDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edContoDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edContoDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edContoDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edContoDa.Properties.MaxLength = 65536
        Me.edContoDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edContoDa.Size = New System.Drawing.Size(84, 20)
        Me.edContoDa.TabIndex = 17
        '
        'lbContoA
        '
        Me.lbContoA.AutoSize = True
        Me.lbContoA.BackColor = System.Drawing.Color.Transparent
        Me.lbContoA.Location = New System.Drawing.Point(192, 40)
        Me.lbContoA.Name = "lbContoA"
        Me.lbContoA.NTSDbField = ""
        Me.lbContoA.Size = New System.Drawing.Size(68, 13)
        Me.lbContoA.TabIndex = 48
        Me.lbContoA.Text = "A conto"
        Me.lbContoA.Tooltip = ""
        Me.lbContoA.UseMnemonic = False
        '
        'edContoA
        '
        Me.edContoA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edContoA.EditValue = "999999999"
        Me.edContoA.Location = New System.Drawing.Point(272, 37)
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
        Me.edContoA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edContoA.Properties.MaxLength = 65536
        Me.edContoA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edContoA.Size = New System.Drawing.Size(84, 20)
        Me.edContoA.TabIndex = 19
        '
        'lbArtDa
        '
        Me.lbArtDa.AutoSize = True
        Me.lbArtDa.BackColor = System.Drawing.Color.Transparent
        Me.lbArtDa.Location = New System.Drawing.Point(10, 65)
        Me.lbArtDa.Name = "lbArtDa"
        Me.lbArtDa.NTSDbField = ""
        Me.lbArtDa.Size = New System.Drawing.Size(75, 13)
        Me.lbArtDa.TabIndex = 50
        Me.lbArtDa.Text = "Da articolo"
        Me.lbArtDa.Tooltip = ""
        Me.lbArtDa.UseMnemonic = False
        '
        'edArtDa
        '
        Me.edArtDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edArtDa.EditValue = ""
        Me.edArtDa.Location = New System.Drawing.Point(100, 62)
        Me.edArtDa.Name = "edArtDa"
        Me.edArtDa.NTSDbField = ""
        Me.edArtDa.NTSForzaVisZoom = False
        Me.edArtDa.NTSOldValue = ""
        Me.edArtDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edArtDa.Properties.Appearance.Options.UseBackColor = True
        Me.edArtDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edArtDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edArtDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edArtDa.Properties.MaxLength = 65536
        Me.edArtDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edArtDa.Size = New System.Drawing.Size(84, 20)
        Me.edArtDa.TabIndex = 21
        '
        'lbArtA
        '
        Me.lbArtA.AutoSize = True
        Me.lbArtA.BackColor = System.Drawing.Color.Transparent
        Me.lbArtA.Location = New System.Drawing.Point(192, 65)
        Me.lbArtA.Name = "lbArtA"
        Me.lbArtA.NTSDbField = ""
        Me.lbArtA.Size = New System.Drawing.Size(68, 13)
        Me.lbArtA.TabIndex = 52
        Me.lbArtA.Text = "A articolo"
        Me.lbArtA.Tooltip = ""
        Me.lbArtA.UseMnemonic = False
        '
        'edArtA
        '
        Me.edArtA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edArtA.Location = New System.Drawing.Point(272, 62)
        Me.edArtA.Name = "edArtA"
        Me.edArtA.NTSDbField = ""
        Me.edArtA.NTSForzaVisZoom = False
        Me.edArtA.NTSOldValue = ""
        Me.edArtA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edArtA.Properties.Appearance.Options.UseBackColor = True
        Me.edArtA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edArtA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edArtA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edArtA.Properties.MaxLength = 65536
        Me.edArtA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edArtA.Size = New System.Drawing.Size(84, 20)
        Me.edArtA.TabIndex = 23
        '
        'lbNumDa
        '
        Me.lbNumDa.AutoSize = True
        Me.lbNumDa.BackColor = System.Drawing.Color.Transparent
        Me.lbNumDa.Location = New System.Drawing.Point(10, 90)
        Me.lbNumDa.Name = "lbNumDa"
        Me.lbNumDa.NTSDbField = ""
        Me.lbNumDa.Size = New System.Drawing.Size(75, 13)
        Me.lbNumDa.TabIndex = 54
        Me.lbNumDa.Text = "Da numero"
        Me.lbNumDa.Tooltip = ""
        Me.lbNumDa.UseMnemonic = False
        '
        'edNumDa
        '
        Me.edNumDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNumDa.EditValue = "0"
        Me.edNumDa.Location = New System.Drawing.Point(100, 87)
        Me.edNumDa.Name = "edNumDa"
        Me.edNumDa.NTSDbField = ""
        Me.edNumDa.NTSFormat = "0"
        Me.edNumDa.NTSForzaVisZoom = False
        Me.edNumDa.NTSOldValue = "0"
        Me.edNumDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNumDa.Properties.Appearance.Options.UseBackColor = True
        Me.edNumDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edNumDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNumDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edNumDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edNumDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edNumDa.Properties.MaxLength = 65536
        Me.edNumDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNumDa.Size = New System.Drawing.Size(84, 20)
        Me.edNumDa.TabIndex = 25
        '
        'lbNumA
        '
        Me.lbNumA.AutoSize = True
        Me.lbNumA.BackColor = System.Drawing.Color.Transparent
        Me.lbNumA.Location = New System.Drawing.Point(192, 90)
        Me.lbNumA.Name = "lbNumA"
        Me.lbNumA.NTSDbField = ""
        Me.lbNumA.Size = New System.Drawing.Size(68, 13)
        Me.lbNumA.TabIndex = 56
        Me.lbNumA.Text = "A numero"
        Me.lbNumA.Tooltip = ""
        Me.lbNumA.UseMnemonic = False
        '
        'edNumA
        '
        Me.edNumA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNumA.EditValue = "999999999"
        Me.edNumA.Location = New System.Drawing.Point(272, 87)
        Me.edNumA.Name = "edNumA"
        Me.edNumA.NTSDbField = ""
        Me.edNumA.NTSFormat = "0"
        Me.edNumA.NTSForzaVisZoom = False
        Me.edNumA.NTSOldValue = "999999999"
        Me.edNumA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNumA.Properties.Appearance.Options.UseBackColor = True
        Me.edNumA.Properties.Appearance.Options.UseTextOptions = True
        Me.edNumA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNumA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edNumA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edNumA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edNumA.Properties.MaxLength = 65536
        Me.edNumA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNumA.Size = New System.Drawing.Size(84, 20)
        Me.edNumA.TabIndex = 27
        '
        'lbMagazDa
        '
        Me.lbMagazDa.AutoSize = True
        Me.lbMagazDa.BackColor = System.Drawing.Color.Transparent
        Me.lbMagazDa.Location = New System.Drawing.Point(10, 115)
        Me.lbMagazDa.Name = "lbMagazDa"
        Me.lbMagazDa.NTSDbField = ""
        Me.lbMagazDa.Size = New System.Drawing.Size(75, 13)
        Me.lbMagazDa.TabIndex = 58
        Me.lbMagazDa.Text = "Da magazzino"
        Me.lbMagazDa.Tooltip = ""
        Me.lbMagazDa.UseMnemonic = False
        '
        'edMagazDa
        '
        Me.edMagazDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edMagazDa.EditValue = "0"
        Me.edMagazDa.Location = New System.Drawing.Point(100, 112)
        Me.edMagazDa.Name = "edMagazDa"
        Me.edMagazDa.NTSDbField = ""
        Me.edMagazDa.NTSFormat = "0"
        Me.edMagazDa.NTSForzaVisZoom = False
        Me.edMagazDa.NTSOldValue = "0"
        Me.edMagazDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edMagazDa.Properties.Appearance.Options.UseBackColor = True
        Me.edMagazDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edMagazDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edMagazDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edMagazDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edMagazDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edMagazDa.Properties.MaxLength = 65536
        Me.edMagazDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edMagazDa.Size = New System.Drawing.Size(84, 20)
        Me.edMagazDa.TabIndex = 29
        '
        'lbMagazA
        '
        Me.lbMagazA.AutoSize = True
        Me.lbMagazA.BackColor = System.Drawing.Color.Transparent
        Me.lbMagazA.Location = New System.Drawing.Point(192, 115)
        Me.lbMagazA.Name = "lbMagazA"
        Me.lbMagazA.NTSDbField = ""
        Me.lbMagazA.Size = New System.Drawing.Size(68, 13)
        Me.lbMagazA.TabIndex = 60
        Me.lbMagazA.Text = "A magazzino"
        Me.lbMagazA.Tooltip = ""
        Me.lbMagazA.UseMnemonic = False
        '
        'edMagazA
        '
        Me.edMagazA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edMagazA.EditValue = "9999"
        Me.edMagazA.Location = New System.Drawing.Point(272, 112)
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
        Me.edMagazA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edMagazA.Properties.MaxLength = 65536
        Me.edMagazA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edMagazA.Size = New System.Drawing.Size(84, 20)
        Me.edMagazA.TabIndex = 31
        '
        'lbDataDa
        '
        Me.lbDataDa.AutoSize = True
        Me.lbDataDa.BackColor = System.Drawing.Color.Transparent
        Me.lbDataDa.Location = New System.Drawing.Point(10, 140)
        Me.lbDataDa.Name = "lbDataDa"
        Me.lbDataDa.NTSDbField = ""
        Me.lbDataDa.Size = New System.Drawing.Size(75, 13)
        Me.lbDataDa.TabIndex = 62
        Me.lbDataDa.Text = "Da data"
        Me.lbDataDa.Tooltip = ""
        Me.lbDataDa.UseMnemonic = False
        '
        'edDataDa
        '
        Me.edDataDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataDa.Location = New System.Drawing.Point(100, 137)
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
        Me.edDataDa.TabIndex = 33
        '
        'lbDataA
        '
        Me.lbDataA.AutoSize = True
        Me.lbDataA.BackColor = System.Drawing.Color.Transparent
        Me.lbDataA.Location = New System.Drawing.Point(192, 140)
        Me.lbDataA.Name = "lbDataA"
        Me.lbDataA.NTSDbField = ""
        Me.lbDataA.Size = New System.Drawing.Size(68, 13)
        Me.lbDataA.TabIndex = 64
        Me.lbDataA.Text = "A data"
        Me.lbDataA.Tooltip = ""
        Me.lbDataA.UseMnemonic = False
        '
        'edDataA
        '
        Me.edDataA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataA.Location = New System.Drawing.Point(272, 137)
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
        Me.edDataA.TabIndex = 35
        '
        'lbDatConsDa
        '
        Me.lbDatConsDa.AutoSize = True
        Me.lbDatConsDa.BackColor = System.Drawing.Color.Transparent
        Me.lbDatConsDa.Location = New System.Drawing.Point(10, 165)
        Me.lbDatConsDa.Name = "lbDatConsDa"
        Me.lbDatConsDa.NTSDbField = ""
        Me.lbDatConsDa.Size = New System.Drawing.Size(75, 13)
        Me.lbDatConsDa.TabIndex = 66
        Me.lbDatConsDa.Text = "Da data cons."
        Me.lbDatConsDa.Tooltip = ""
        Me.lbDatConsDa.UseMnemonic = False
        '
        'edDatConsDa
        '
        Me.edDatConsDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatConsDa.Location = New System.Drawing.Point(100, 162)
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
        Me.edDatConsDa.Size = New System.Drawing.Size(84, 20)
        Me.edDatConsDa.TabIndex = 37
        '
        'lbDatConsA
        '
        Me.lbDatConsA.AutoSize = True
        Me.lbDatConsA.BackColor = System.Drawing.Color.Transparent
        Me.lbDatConsA.Location = New System.Drawing.Point(192, 165)
        Me.lbDatConsA.Name = "lbDatConsA"
        Me.lbDatConsA.NTSDbField = ""
        Me.lbDatConsA.Size = New System.Drawing.Size(68, 13)
        Me.lbDatConsA.TabIndex = 68
        Me.lbDatConsA.Text = "A data cons."
        Me.lbDatConsA.Tooltip = ""
        Me.lbDatConsA.UseMnemonic = False
        '
        'edDatConsA
        '
        Me.edDatConsA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatConsA.Location = New System.Drawing.Point(272, 162)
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
        Me.edDatConsA.TabIndex = 39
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
        Me.pnTop.Size = New System.Drawing.Size(472, 194)
        Me.pnTop.TabIndex = 50
        '
        'FRMDKSEOR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.cmdAnnulla
        Me.ClientSize = New System.Drawing.Size(472, 194)
        Me.Controls.Add(Me.pnTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMDKSEOR"
        Me.Text = "SELEZIONE ORDINI"
        CType(Me.pnfiltri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnfiltri.ResumeLayout(False)
        Me.pnfiltri.PerformLayout()
        CType(Me.cbTipork.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbEvaso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbStato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edContoDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edContoA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edArtDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edArtA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edNumDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edNumA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edMagazDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edMagazA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDataDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDataA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatConsDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatConsA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
