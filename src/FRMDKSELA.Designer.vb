'------------------------------------------------------------------------------
'  Nome: FRMDKSELA.Designer
'------------------------------------------------------------------------------

Partial Class FRMDKSELA
    Inherits SytaVan.FRM__CHIL

	'''<summary> 
	''' Required method for Designer support - do not modify 
	''' the contents of this method with the code editor. 
	'''</summary> 
	Private components As System.ComponentModel.IContainer
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso Not components Is Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

    Public Overridable Sub InitializeComponent()
        Me.cmdSeleziona = New SytaVan.NTSButton
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.pnfiltri = New SytaVan.NTSPanel
        Me.edLavoA = New SytaVan.NTSTextBoxNum
        Me.edLavoDa = New SytaVan.NTSTextBoxNum
        Me.lbLavoA = New SytaVan.NTSLabel
        Me.lbLavoDa = New SytaVan.NTSLabel
        Me.lbTipodoc = New SytaVan.NTSLabel
        Me.cbEvaso = New SytaVan.NTSComboBox
        Me.cbTipodoc = New SytaVan.NTSComboBox
        Me.lbEvaso = New SytaVan.NTSLabel
        Me.edDatConsA = New SytaVan.NTSTextBoxData
        Me.edDatConsDa = New SytaVan.NTSTextBoxData
        Me.edCentroA = New SytaVan.NTSTextBoxNum
        Me.edCentroDa = New SytaVan.NTSTextBoxNum
        Me.edDataA = New SytaVan.NTSTextBoxData
        Me.edDataDa = New SytaVan.NTSTextBoxData
        Me.lbAdata = New SytaVan.NTSLabel
        Me.lbAdatacons = New SytaVan.NTSLabel
        Me.lbDadatacons = New SytaVan.NTSLabel
        Me.lbDadata = New SytaVan.NTSLabel
        Me.lbAcentro = New SytaVan.NTSLabel
        Me.lbDacentro = New SytaVan.NTSLabel
        Me.pnTop = New SytaVan.NTSPanel
        CType(Me.pnfiltri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnfiltri.SuspendLayout()
        CType(Me.edLavoA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edLavoDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbEvaso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTipodoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatConsA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatConsDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCentroA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCentroDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'frmPopup
        '
        Me.frmPopup.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.frmPopup.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmPopup.Appearance.Options.UseBackColor = True
        Me.frmPopup.Appearance.Options.UseImage = True
        '
        'cmdSeleziona
        '
        Me.cmdSeleziona.Location = New System.Drawing.Point(373, 110)
        Me.cmdSeleziona.Name = "cmdSeleziona"
        Me.cmdSeleziona.Size = New System.Drawing.Size(79, 22)
        Me.cmdSeleziona.TabIndex = 2
        Me.cmdSeleziona.Text = "&Seleziona"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAnnulla.Location = New System.Drawing.Point(373, 136)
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
        Me.pnfiltri.Controls.Add(Me.edLavoA)
        Me.pnfiltri.Controls.Add(Me.edLavoDa)
        Me.pnfiltri.Controls.Add(Me.lbLavoA)
        Me.pnfiltri.Controls.Add(Me.lbLavoDa)
        Me.pnfiltri.Controls.Add(Me.lbTipodoc)
        Me.pnfiltri.Controls.Add(Me.cbEvaso)
        Me.pnfiltri.Controls.Add(Me.cbTipodoc)
        Me.pnfiltri.Controls.Add(Me.lbEvaso)
        Me.pnfiltri.Controls.Add(Me.edDatConsA)
        Me.pnfiltri.Controls.Add(Me.edDatConsDa)
        Me.pnfiltri.Controls.Add(Me.edCentroA)
        Me.pnfiltri.Controls.Add(Me.edCentroDa)
        Me.pnfiltri.Controls.Add(Me.edDataA)
        Me.pnfiltri.Controls.Add(Me.edDataDa)
        Me.pnfiltri.Controls.Add(Me.lbAdata)
        Me.pnfiltri.Controls.Add(Me.lbAdatacons)
        Me.pnfiltri.Controls.Add(Me.lbDadatacons)
        Me.pnfiltri.Controls.Add(Me.lbDadata)
        Me.pnfiltri.Controls.Add(Me.lbAcentro)
        Me.pnfiltri.Controls.Add(Me.lbDacentro)
        Me.pnfiltri.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnfiltri.Location = New System.Drawing.Point(3, 0)
        Me.pnfiltri.Name = "pnfiltri"
        Me.pnfiltri.Size = New System.Drawing.Size(356, 166)
        Me.pnfiltri.TabIndex = 4
        '
        'edLavoA
        '
        Me.edLavoA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edLavoA.EditValue = "9999"
        Me.edLavoA.Location = New System.Drawing.Point(249, 59)
        Me.edLavoA.Name = "edLavoA"
        Me.edLavoA.NTSDbField = ""
        Me.edLavoA.NTSFormat = "0"
        Me.edLavoA.NTSForzaVisZoom = False
        Me.edLavoA.NTSOldValue = "9999"
        Me.edLavoA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edLavoA.Properties.Appearance.Options.UseBackColor = True
        Me.edLavoA.Properties.Appearance.Options.UseTextOptions = True
        Me.edLavoA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edLavoA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edLavoA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edLavoA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edLavoA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edLavoA.Size = New System.Drawing.Size(84, 20)
        Me.edLavoA.TabIndex = 62
        '
        'edLavoDa
        '
        Me.edLavoDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edLavoDa.EditValue = "0"
        Me.edLavoDa.Location = New System.Drawing.Point(91, 59)
        Me.edLavoDa.Name = "edLavoDa"
        Me.edLavoDa.NTSDbField = ""
        Me.edLavoDa.NTSFormat = "0"
        Me.edLavoDa.NTSForzaVisZoom = False
        Me.edLavoDa.NTSOldValue = ""
        Me.edLavoDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edLavoDa.Properties.Appearance.Options.UseBackColor = True
        Me.edLavoDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edLavoDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edLavoDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edLavoDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edLavoDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edLavoDa.Properties.MaxLength = 65536
        Me.edLavoDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edLavoDa.Size = New System.Drawing.Size(84, 20)
        Me.edLavoDa.TabIndex = 61
        '
        'lbLavoA
        '
        Me.lbLavoA.AutoSize = True
        Me.lbLavoA.BackColor = System.Drawing.Color.Transparent
        Me.lbLavoA.Location = New System.Drawing.Point(181, 62)
        Me.lbLavoA.Name = "lbLavoA"
        Me.lbLavoA.NTSDbField = ""
        Me.lbLavoA.Size = New System.Drawing.Size(56, 13)
        Me.lbLavoA.TabIndex = 60
        Me.lbLavoA.Text = "A lavoraz."
        Me.lbLavoA.UseMnemonic = False
        '
        'lbLavoDa
        '
        Me.lbLavoDa.AutoSize = True
        Me.lbLavoDa.BackColor = System.Drawing.Color.Transparent
        Me.lbLavoDa.Location = New System.Drawing.Point(10, 62)
        Me.lbLavoDa.Name = "lbLavoDa"
        Me.lbLavoDa.NTSDbField = ""
        Me.lbLavoDa.Size = New System.Drawing.Size(62, 13)
        Me.lbLavoDa.TabIndex = 59
        Me.lbLavoDa.Text = "Da lavoraz."
        Me.lbLavoDa.UseMnemonic = False
        '
        'lbTipodoc
        '
        Me.lbTipodoc.AutoSize = True
        Me.lbTipodoc.BackColor = System.Drawing.Color.Transparent
        Me.lbTipodoc.Location = New System.Drawing.Point(10, 11)
        Me.lbTipodoc.Name = "lbTipodoc"
        Me.lbTipodoc.NTSDbField = ""
        Me.lbTipodoc.Size = New System.Drawing.Size(77, 13)
        Me.lbTipodoc.TabIndex = 57
        Me.lbTipodoc.Text = "Tipi lavorazioni"
        Me.lbTipodoc.UseMnemonic = False
        '
        'cbEvaso
        '
        Me.cbEvaso.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbEvaso.DataSource = Nothing
        Me.cbEvaso.DisplayMember = ""
        Me.cbEvaso.Location = New System.Drawing.Point(91, 136)
        Me.cbEvaso.Name = "cbEvaso"
        Me.cbEvaso.NTSDbField = ""
        Me.cbEvaso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbEvaso.Properties.DropDownRows = 30
        Me.cbEvaso.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbEvaso.SelectedValue = ""
        Me.cbEvaso.Size = New System.Drawing.Size(84, 20)
        Me.cbEvaso.TabIndex = 56
        Me.cbEvaso.ValueMember = ""
        '
        'cbTipodoc
        '
        Me.cbTipodoc.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbTipodoc.DataSource = Nothing
        Me.cbTipodoc.DisplayMember = ""
        Me.cbTipodoc.Location = New System.Drawing.Point(91, 8)
        Me.cbTipodoc.Name = "cbTipodoc"
        Me.cbTipodoc.NTSDbField = ""
        Me.cbTipodoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTipodoc.Properties.DropDownRows = 30
        Me.cbTipodoc.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbTipodoc.SelectedValue = ""
        Me.cbTipodoc.Size = New System.Drawing.Size(242, 20)
        Me.cbTipodoc.TabIndex = 58
        Me.cbTipodoc.ValueMember = ""
        '
        'lbEvaso
        '
        Me.lbEvaso.AutoSize = True
        Me.lbEvaso.BackColor = System.Drawing.Color.Transparent
        Me.lbEvaso.Location = New System.Drawing.Point(10, 139)
        Me.lbEvaso.Name = "lbEvaso"
        Me.lbEvaso.NTSDbField = ""
        Me.lbEvaso.Size = New System.Drawing.Size(36, 13)
        Me.lbEvaso.TabIndex = 55
        Me.lbEvaso.Text = "Evaso"
        Me.lbEvaso.UseMnemonic = False
        '
        'edDatConsA
        '
        Me.edDatConsA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatConsA.Location = New System.Drawing.Point(249, 110)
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
        Me.edDatConsDa.Location = New System.Drawing.Point(91, 110)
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
        'edCentroA
        '
        Me.edCentroA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCentroA.EditValue = "999"
        Me.edCentroA.Location = New System.Drawing.Point(249, 33)
        Me.edCentroA.Name = "edCentroA"
        Me.edCentroA.NTSDbField = ""
        Me.edCentroA.NTSFormat = "0"
        Me.edCentroA.NTSForzaVisZoom = False
        Me.edCentroA.NTSOldValue = "999"
        Me.edCentroA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edCentroA.Properties.Appearance.Options.UseBackColor = True
        Me.edCentroA.Properties.Appearance.Options.UseTextOptions = True
        Me.edCentroA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCentroA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCentroA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCentroA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCentroA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCentroA.Size = New System.Drawing.Size(84, 20)
        Me.edCentroA.TabIndex = 46
        '
        'edCentroDa
        '
        Me.edCentroDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCentroDa.EditValue = "0"
        Me.edCentroDa.Location = New System.Drawing.Point(91, 33)
        Me.edCentroDa.Name = "edCentroDa"
        Me.edCentroDa.NTSDbField = ""
        Me.edCentroDa.NTSFormat = "0"
        Me.edCentroDa.NTSForzaVisZoom = False
        Me.edCentroDa.NTSOldValue = ""
        Me.edCentroDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edCentroDa.Properties.Appearance.Options.UseBackColor = True
        Me.edCentroDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edCentroDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCentroDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCentroDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCentroDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCentroDa.Properties.MaxLength = 65536
        Me.edCentroDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCentroDa.Size = New System.Drawing.Size(84, 20)
        Me.edCentroDa.TabIndex = 45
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
        Me.edDataA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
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
        Me.lbAdata.Location = New System.Drawing.Point(181, 88)
        Me.lbAdata.Name = "lbAdata"
        Me.lbAdata.NTSDbField = ""
        Me.lbAdata.Size = New System.Drawing.Size(62, 13)
        Me.lbAdata.TabIndex = 12
        Me.lbAdata.Text = "A data min."
        Me.lbAdata.UseMnemonic = False
        '
        'lbAdatacons
        '
        Me.lbAdatacons.AutoSize = True
        Me.lbAdatacons.BackColor = System.Drawing.Color.Transparent
        Me.lbAdatacons.Location = New System.Drawing.Point(181, 113)
        Me.lbAdatacons.Name = "lbAdatacons"
        Me.lbAdatacons.NTSDbField = ""
        Me.lbAdatacons.Size = New System.Drawing.Size(68, 13)
        Me.lbAdatacons.TabIndex = 11
        Me.lbAdatacons.Text = "A data cons."
        Me.lbAdatacons.UseMnemonic = False
        '
        'lbDadatacons
        '
        Me.lbDadatacons.AutoSize = True
        Me.lbDadatacons.BackColor = System.Drawing.Color.Transparent
        Me.lbDadatacons.Location = New System.Drawing.Point(10, 113)
        Me.lbDadatacons.Name = "lbDadatacons"
        Me.lbDadatacons.NTSDbField = ""
        Me.lbDadatacons.Size = New System.Drawing.Size(74, 13)
        Me.lbDadatacons.TabIndex = 10
        Me.lbDadatacons.Text = "Da data cons."
        Me.lbDadatacons.UseMnemonic = False
        '
        'lbDadata
        '
        Me.lbDadata.AutoSize = True
        Me.lbDadata.BackColor = System.Drawing.Color.Transparent
        Me.lbDadata.Location = New System.Drawing.Point(10, 88)
        Me.lbDadata.Name = "lbDadata"
        Me.lbDadata.NTSDbField = ""
        Me.lbDadata.Size = New System.Drawing.Size(68, 13)
        Me.lbDadata.TabIndex = 9
        Me.lbDadata.Text = "Da data min."
        Me.lbDadata.UseMnemonic = False
        '
        'lbAcentro
        '
        Me.lbAcentro.AutoSize = True
        Me.lbAcentro.BackColor = System.Drawing.Color.Transparent
        Me.lbAcentro.Location = New System.Drawing.Point(181, 36)
        Me.lbAcentro.Name = "lbAcentro"
        Me.lbAcentro.NTSDbField = ""
        Me.lbAcentro.Size = New System.Drawing.Size(48, 13)
        Me.lbAcentro.TabIndex = 8
        Me.lbAcentro.Text = "A centro"
        Me.lbAcentro.UseMnemonic = False
        '
        'lbDacentro
        '
        Me.lbDacentro.AutoSize = True
        Me.lbDacentro.BackColor = System.Drawing.Color.Transparent
        Me.lbDacentro.Location = New System.Drawing.Point(10, 36)
        Me.lbDacentro.Name = "lbDacentro"
        Me.lbDacentro.NTSDbField = ""
        Me.lbDacentro.Size = New System.Drawing.Size(54, 13)
        Me.lbDacentro.TabIndex = 7
        Me.lbDacentro.Text = "Da centro"
        Me.lbDacentro.UseMnemonic = False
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
        Me.pnTop.Size = New System.Drawing.Size(464, 166)
        Me.pnTop.TabIndex = 50
        '
        'FRMDKSELA
        '
        Me.CancelButton = Me.cmdAnnulla
        Me.ClientSize = New System.Drawing.Size(464, 166)
        Me.Controls.Add(Me.pnTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMDKSELA"
        Me.Text = "SELEZIONE LAVORAZIONI"
        CType(Me.pnfiltri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnfiltri.ResumeLayout(False)
        Me.pnfiltri.PerformLayout()
        CType(Me.edLavoA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edLavoDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbEvaso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTipodoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatConsA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatConsDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCentroA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCentroDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDataA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDataDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents cmdSeleziona As SytaVan.NTSButton
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents pnfiltri As SytaVan.NTSPanel
    Public WithEvents lbAdata As SytaVan.NTSLabel
    Public WithEvents lbAdatacons As SytaVan.NTSLabel
    Public WithEvents lbDadatacons As SytaVan.NTSLabel
    Public WithEvents lbDadata As SytaVan.NTSLabel
    Public WithEvents lbAcentro As SytaVan.NTSLabel
    Public WithEvents lbDacentro As SytaVan.NTSLabel
    Public WithEvents edDataA As SytaVan.NTSTextBoxData
    Public WithEvents edDataDa As SytaVan.NTSTextBoxData
    Public WithEvents edDatConsA As SytaVan.NTSTextBoxData
    Public WithEvents edDatConsDa As SytaVan.NTSTextBoxData
    Public WithEvents edCentroA As SytaVan.NTSTextBoxNum
    Public WithEvents edCentroDa As SytaVan.NTSTextBoxNum
    Public WithEvents pnTop As SytaVan.NTSPanel
    Public WithEvents lbTipodoc As SytaVan.NTSLabel
    Public WithEvents lbEvaso As SytaVan.NTSLabel
    Public WithEvents cbTipodoc As SytaVan.NTSComboBox
    Public WithEvents cbEvaso As SytaVan.NTSComboBox
    Public WithEvents edLavoA As SytaVan.NTSTextBoxNum
    Public WithEvents edLavoDa As SytaVan.NTSTextBoxNum
    Public WithEvents lbLavoA As SytaVan.NTSLabel
    Public WithEvents lbLavoDa As SytaVan.NTSLabel
End Class
