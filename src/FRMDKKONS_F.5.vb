Imports SytaVan.CLN__STD
Imports SytaVan.CLS_STAMPEREPORT
Imports System.Data.Odbc
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient
Imports DevExpress.Data
Imports SytaVan.CLN__STD.CENTRALIZZATORE_NEW

Partial Public Class FRMDKKONS_F
    Inherits SytaVan.FRM__CHIL
    Private Sub InitializeComponentPart4()
        '
        'ar_descr
        '
        Me.ar_descr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ar_descr.Caption = "Descrizione"
        Me.ar_descr.Enabled = True
        Me.ar_descr.FieldName = "ar_descr"
        Me.ar_descr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_descr.Name = "ar_descr"
        Me.ar_descr.NTSRepositoryComboBox = Nothing
        Me.ar_descr.NTSRepositoryItemCheck = Nothing
        Me.ar_descr.NTSRepositoryItemMemo = Nothing
        Me.ar_descr.NTSRepositoryItemText = Nothing
        Me.ar_descr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ar_descr.OptionsFilter.AllowFilter = False
        Me.ar_descr.Visible = True
        Me.ar_descr.VisibleIndex = 6
        '
        'ar_desint
        '
        Me.ar_desint.AppearanceCell.Options.UseBackColor = True
        Me.ar_desint.AppearanceCell.Options.UseTextOptions = True
        Me.ar_desint.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ar_desint.Caption = "Descrizione int."
        Me.ar_desint.Enabled = True
        Me.ar_desint.FieldName = "ar_desint"
        Me.ar_desint.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_desint.Name = "ar_desint"
        Me.ar_desint.NTSRepositoryComboBox = Nothing
        Me.ar_desint.NTSRepositoryItemCheck = Nothing
        Me.ar_desint.NTSRepositoryItemMemo = Nothing
        Me.ar_desint.NTSRepositoryItemText = Nothing
        Me.ar_desint.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ar_desint.OptionsFilter.AllowFilter = False
        Me.ar_desint.Visible = True
        Me.ar_desint.VisibleIndex = 7
        '
        'xx_magaz
        '
        Me.xx_magaz.AppearanceCell.Options.UseBackColor = True
        Me.xx_magaz.AppearanceCell.Options.UseTextOptions = True
        Me.xx_magaz.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_magaz.Caption = "Magazzino"
        Me.xx_magaz.Enabled = True
        Me.xx_magaz.FieldName = "xx_magaz"
        Me.xx_magaz.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_magaz.Name = "xx_magaz"
        Me.xx_magaz.NTSRepositoryComboBox = Nothing
        Me.xx_magaz.NTSRepositoryItemCheck = Nothing
        Me.xx_magaz.NTSRepositoryItemMemo = Nothing
        Me.xx_magaz.NTSRepositoryItemText = Nothing
        Me.xx_magaz.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_magaz.OptionsFilter.AllowFilter = False
        Me.xx_magaz.Visible = True
        Me.xx_magaz.VisibleIndex = 8
        '
        'xx_desmaga
        '
        Me.xx_desmaga.AppearanceCell.Options.UseBackColor = True
        Me.xx_desmaga.AppearanceCell.Options.UseTextOptions = True
        Me.xx_desmaga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_desmaga.Caption = "Descr. magaz."
        Me.xx_desmaga.Enabled = True
        Me.xx_desmaga.FieldName = "xx_desmaga"
        Me.xx_desmaga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_desmaga.Name = "xx_desmaga"
        Me.xx_desmaga.NTSRepositoryComboBox = Nothing
        Me.xx_desmaga.NTSRepositoryItemCheck = Nothing
        Me.xx_desmaga.NTSRepositoryItemMemo = Nothing
        Me.xx_desmaga.NTSRepositoryItemText = Nothing
        Me.xx_desmaga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_desmaga.OptionsFilter.AllowFilter = False
        Me.xx_desmaga.Visible = True
        Me.xx_desmaga.VisibleIndex = 9
        '
        'xx_esist
        '
        Me.xx_esist.AppearanceCell.Options.UseBackColor = True
        Me.xx_esist.AppearanceCell.Options.UseTextOptions = True
        Me.xx_esist.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_esist.Caption = "Esistenza"
        Me.xx_esist.Enabled = True
        Me.xx_esist.FieldName = "xx_esist"
        Me.xx_esist.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_esist.Name = "xx_esist"
        Me.xx_esist.NTSRepositoryComboBox = Nothing
        Me.xx_esist.NTSRepositoryItemCheck = Nothing
        Me.xx_esist.NTSRepositoryItemMemo = Nothing
        Me.xx_esist.NTSRepositoryItemText = Nothing
        Me.xx_esist.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_esist.OptionsFilter.AllowFilter = False
        Me.xx_esist.Visible = True
        Me.xx_esist.VisibleIndex = 10
        '
        'xx_ordin
        '
        Me.xx_ordin.AppearanceCell.Options.UseBackColor = True
        Me.xx_ordin.AppearanceCell.Options.UseTextOptions = True
        Me.xx_ordin.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_ordin.Caption = "Ordinato"
        Me.xx_ordin.Enabled = True
        Me.xx_ordin.FieldName = "xx_ordin"
        Me.xx_ordin.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_ordin.Name = "xx_ordin"
        Me.xx_ordin.NTSRepositoryComboBox = Nothing
        Me.xx_ordin.NTSRepositoryItemCheck = Nothing
        Me.xx_ordin.NTSRepositoryItemMemo = Nothing
        Me.xx_ordin.NTSRepositoryItemText = Nothing
        Me.xx_ordin.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_ordin.OptionsFilter.AllowFilter = False
        Me.xx_ordin.Visible = True
        Me.xx_ordin.VisibleIndex = 11
        '
        'xx_impeg
        '
        Me.xx_impeg.AppearanceCell.Options.UseBackColor = True
        Me.xx_impeg.AppearanceCell.Options.UseTextOptions = True
        Me.xx_impeg.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_impeg.Caption = "Impegnato"
        Me.xx_impeg.Enabled = True
        Me.xx_impeg.FieldName = "xx_impeg"
        Me.xx_impeg.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_impeg.Name = "xx_impeg"
        Me.xx_impeg.NTSRepositoryComboBox = Nothing
        Me.xx_impeg.NTSRepositoryItemCheck = Nothing
        Me.xx_impeg.NTSRepositoryItemMemo = Nothing
        Me.xx_impeg.NTSRepositoryItemText = Nothing
        Me.xx_impeg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_impeg.OptionsFilter.AllowFilter = False
        Me.xx_impeg.Visible = True
        Me.xx_impeg.VisibleIndex = 12
        '
        'xx_dispon
        '
        Me.xx_dispon.AppearanceCell.Options.UseBackColor = True
        Me.xx_dispon.AppearanceCell.Options.UseTextOptions = True
        Me.xx_dispon.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_dispon.Caption = "Disponib."
        Me.xx_dispon.Enabled = True
        Me.xx_dispon.FieldName = "xx_dispon"
        Me.xx_dispon.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_dispon.Name = "xx_dispon"
        Me.xx_dispon.NTSRepositoryComboBox = Nothing
        Me.xx_dispon.NTSRepositoryItemCheck = Nothing
        Me.xx_dispon.NTSRepositoryItemMemo = Nothing
        Me.xx_dispon.NTSRepositoryItemText = Nothing
        Me.xx_dispon.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_dispon.OptionsFilter.AllowFilter = False
        Me.xx_dispon.Visible = True
        Me.xx_dispon.VisibleIndex = 13
        '
        'xx_disponnet
        '
        Me.xx_disponnet.AppearanceCell.Options.UseBackColor = True
        Me.xx_disponnet.AppearanceCell.Options.UseTextOptions = True
        Me.xx_disponnet.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_disponnet.Caption = "Disp. netta"
        Me.xx_disponnet.Enabled = True
        Me.xx_disponnet.FieldName = "xx_disponnet"
        Me.xx_disponnet.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_disponnet.Name = "xx_disponnet"
        Me.xx_disponnet.NTSRepositoryComboBox = Nothing
        Me.xx_disponnet.NTSRepositoryItemCheck = Nothing
        Me.xx_disponnet.NTSRepositoryItemMemo = Nothing
        Me.xx_disponnet.NTSRepositoryItemText = Nothing
        Me.xx_disponnet.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_disponnet.OptionsFilter.AllowFilter = False
        Me.xx_disponnet.Visible = True
        Me.xx_disponnet.VisibleIndex = 14
        '
        'xx_scomin
        '
        Me.xx_scomin.AppearanceCell.Options.UseBackColor = True
        Me.xx_scomin.AppearanceCell.Options.UseTextOptions = True
        Me.xx_scomin.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_scomin.Caption = "Scorta min."
        Me.xx_scomin.Enabled = True
        Me.xx_scomin.FieldName = "xx_scomin"
        Me.xx_scomin.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_scomin.Name = "xx_scomin"
        Me.xx_scomin.NTSRepositoryComboBox = Nothing
        Me.xx_scomin.NTSRepositoryItemCheck = Nothing
        Me.xx_scomin.NTSRepositoryItemMemo = Nothing
        Me.xx_scomin.NTSRepositoryItemText = Nothing
        Me.xx_scomin.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_scomin.OptionsFilter.AllowFilter = False
        Me.xx_scomin.Visible = True
        Me.xx_scomin.VisibleIndex = 15
        '
        'xx_scomax
        '
        Me.xx_scomax.AppearanceCell.Options.UseBackColor = True
        Me.xx_scomax.AppearanceCell.Options.UseTextOptions = True
        Me.xx_scomax.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_scomax.Caption = "Scorta max."
        Me.xx_scomax.Enabled = True
        Me.xx_scomax.FieldName = "xx_scomax"
        Me.xx_scomax.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_scomax.Name = "xx_scomax"
        Me.xx_scomax.NTSRepositoryComboBox = Nothing
        Me.xx_scomax.NTSRepositoryItemCheck = Nothing
        Me.xx_scomax.NTSRepositoryItemMemo = Nothing
        Me.xx_scomax.NTSRepositoryItemText = Nothing
        Me.xx_scomax.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_scomax.OptionsFilter.AllowFilter = False
        Me.xx_scomax.Visible = True
        Me.xx_scomax.VisibleIndex = 16
        '
        'ar_forn
        '
        Me.ar_forn.AppearanceCell.Options.UseBackColor = True
        Me.ar_forn.AppearanceCell.Options.UseTextOptions = True
        Me.ar_forn.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ar_forn.Caption = "Cod. forn."
        Me.ar_forn.Enabled = True
        Me.ar_forn.FieldName = "ar_forn"
        Me.ar_forn.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_forn.Name = "ar_forn"
        Me.ar_forn.NTSRepositoryComboBox = Nothing
        Me.ar_forn.NTSRepositoryItemCheck = Nothing
        Me.ar_forn.NTSRepositoryItemMemo = Nothing
        Me.ar_forn.NTSRepositoryItemText = Nothing
        Me.ar_forn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ar_forn.OptionsFilter.AllowFilter = False
        Me.ar_forn.Visible = True
        Me.ar_forn.VisibleIndex = 17
        '
        'xx_forn
        '
        Me.xx_forn.AppearanceCell.Options.UseBackColor = True
        Me.xx_forn.AppearanceCell.Options.UseTextOptions = True
        Me.xx_forn.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_forn.Caption = "Descr. forn."
        Me.xx_forn.Enabled = True
        Me.xx_forn.FieldName = "xx_forn"
        Me.xx_forn.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_forn.Name = "xx_forn"
        Me.xx_forn.NTSRepositoryComboBox = Nothing
        Me.xx_forn.NTSRepositoryItemCheck = Nothing
        Me.xx_forn.NTSRepositoryItemMemo = Nothing
        Me.xx_forn.NTSRepositoryItemText = Nothing
        Me.xx_forn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_forn.OptionsFilter.AllowFilter = False
        Me.xx_forn.Visible = True
        Me.xx_forn.VisibleIndex = 18
        '
        'pnArticoliTop
        '
        Me.pnArticoliTop.AllowDrop = True
        Me.pnArticoliTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnArticoliTop.Appearance.Options.UseBackColor = True
        Me.pnArticoliTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnArticoliTop.Controls.Add(Me.cmdArtiFiltroCorr)
        Me.pnArticoliTop.Controls.Add(Me.cbTestEsist)
        Me.pnArticoliTop.Controls.Add(Me.cmdArticoAggiorna)
        Me.pnArticoliTop.Controls.Add(Me.pnArtiMagaz)
        Me.pnArticoliTop.Controls.Add(Me.lbArtiSoloMagaz)
        Me.pnArticoliTop.Controls.Add(Me.lbArtiPosiz)
        Me.pnArticoliTop.Controls.Add(Me.cmdArtiSucc)
        Me.pnArticoliTop.Controls.Add(Me.cmdArtiPrec)
        Me.pnArticoliTop.Controls.Add(Me.cmdArtiSelez)
        Me.pnArticoliTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnArticoliTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnArticoliTop.Location = New System.Drawing.Point(0, 0)
        Me.pnArticoliTop.Name = "pnArticoliTop"
        Me.pnArticoliTop.NTSActiveTrasparency = True
        Me.pnArticoliTop.Size = New System.Drawing.Size(783, 66)
        Me.pnArticoliTop.TabIndex = 0
        Me.pnArticoliTop.Text = "NtsPanel1"
        '
        'cmdArtiFiltroCorr
        '
        Me.cmdArtiFiltroCorr.ImageText = ""
        Me.cmdArtiFiltroCorr.Location = New System.Drawing.Point(281, 5)
        Me.cmdArtiFiltroCorr.Name = "cmdArtiFiltroCorr"
        Me.cmdArtiFiltroCorr.Size = New System.Drawing.Size(63, 23)
        Me.cmdArtiFiltroCorr.TabIndex = 55
        Me.cmdArtiFiltroCorr.Text = "Filtro corr."
        '
        'cbTestEsist
        '
        Me.cbTestEsist.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbTestEsist.DataSource = Nothing
        Me.cbTestEsist.DisplayMember = ""
        Me.cbTestEsist.Location = New System.Drawing.Point(281, 41)
        Me.cbTestEsist.Name = "cbTestEsist"
        Me.cbTestEsist.NTSDbField = ""
        Me.cbTestEsist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTestEsist.Properties.DropDownRows = 30
        Me.cbTestEsist.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbTestEsist.SelectedValue = ""
        Me.cbTestEsist.Size = New System.Drawing.Size(172, 20)
        Me.cbTestEsist.TabIndex = 53
        Me.cbTestEsist.ValueMember = ""
        '
        'cmdArticoAggiorna
        '
        Me.cmdArticoAggiorna.ImageText = ""
        Me.cmdArticoAggiorna.Location = New System.Drawing.Point(531, 34)
        Me.cmdArticoAggiorna.Name = "cmdArticoAggiorna"
        Me.cmdArticoAggiorna.Size = New System.Drawing.Size(113, 23)
        Me.cmdArticoAggiorna.TabIndex = 52
        Me.cmdArticoAggiorna.Text = "Ricarica griglia"
        '
        'pnArtiMagaz
        '
        Me.pnArtiMagaz.AllowDrop = True
        Me.pnArtiMagaz.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnArtiMagaz.Appearance.Options.UseBackColor = True
        Me.pnArtiMagaz.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnArtiMagaz.Controls.Add(Me.edMagazSolo)
        Me.pnArtiMagaz.Controls.Add(Me.opMagazSolo)
        Me.pnArtiMagaz.Controls.Add(Me.opMagazTutti)
        Me.pnArtiMagaz.Controls.Add(Me.opMagazIgnora)
        Me.pnArtiMagaz.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnArtiMagaz.Location = New System.Drawing.Point(71, 3)
        Me.pnArtiMagaz.Name = "pnArtiMagaz"
        Me.pnArtiMagaz.NTSActiveTrasparency = True
        Me.pnArtiMagaz.Size = New System.Drawing.Size(204, 60)
        Me.pnArtiMagaz.TabIndex = 51
        Me.pnArtiMagaz.Text = "NtsPanel1"
        '
        'edMagazSolo
        '
        Me.edMagazSolo.Cursor = System.Windows.Forms.Cursors.Default
        Me.edMagazSolo.Location = New System.Drawing.Point(55, 38)
        Me.edMagazSolo.Name = "edMagazSolo"
        Me.edMagazSolo.NTSDbField = ""
        Me.edMagazSolo.NTSForzaVisZoom = False
        Me.edMagazSolo.NTSOldValue = ""
        Me.edMagazSolo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edMagazSolo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edMagazSolo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edMagazSolo.Properties.MaxLength = 65536
        Me.edMagazSolo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edMagazSolo.Size = New System.Drawing.Size(138, 20)
        Me.edMagazSolo.TabIndex = 3
        '
        'opMagazSolo
        '
        Me.opMagazSolo.Cursor = System.Windows.Forms.Cursors.Default
        Me.opMagazSolo.Location = New System.Drawing.Point(5, 38)
        Me.opMagazSolo.Name = "opMagazSolo"
        Me.opMagazSolo.NTSCheckValue = "S"
        Me.opMagazSolo.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opMagazSolo.Properties.Appearance.Options.UseBackColor = True
        Me.opMagazSolo.Properties.Caption = "Solo:"
        Me.opMagazSolo.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.opMagazSolo.Size = New System.Drawing.Size(44, 19)
        Me.opMagazSolo.TabIndex = 2
        '
        'opMagazTutti
        '
        Me.opMagazTutti.Cursor = System.Windows.Forms.Cursors.Default
        Me.opMagazTutti.Location = New System.Drawing.Point(5, 21)
        Me.opMagazTutti.Name = "opMagazTutti"
        Me.opMagazTutti.NTSCheckValue = "S"
        Me.opMagazTutti.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opMagazTutti.Properties.Appearance.Options.UseBackColor = True
        Me.opMagazTutti.Properties.Caption = "Tutti"
        Me.opMagazTutti.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.opMagazTutti.Size = New System.Drawing.Size(44, 19)
        Me.opMagazTutti.TabIndex = 1
        '
        'opMagazIgnora
        '
        Me.opMagazIgnora.Cursor = System.Windows.Forms.Cursors.Default
        Me.opMagazIgnora.EditValue = True
        Me.opMagazIgnora.Location = New System.Drawing.Point(5, 4)
        Me.opMagazIgnora.Name = "opMagazIgnora"
        Me.opMagazIgnora.NTSCheckValue = "S"
        Me.opMagazIgnora.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opMagazIgnora.Properties.Appearance.Options.UseBackColor = True
        Me.opMagazIgnora.Properties.Caption = "Ignora magazzino"
        Me.opMagazIgnora.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.opMagazIgnora.Size = New System.Drawing.Size(108, 19)
        Me.opMagazIgnora.TabIndex = 0
        '
        'lbArtiSoloMagaz
        '
        Me.lbArtiSoloMagaz.AutoSize = True
        Me.lbArtiSoloMagaz.BackColor = System.Drawing.Color.Transparent
        Me.lbArtiSoloMagaz.Location = New System.Drawing.Point(4, 11)
        Me.lbArtiSoloMagaz.Name = "lbArtiSoloMagaz"
        Me.lbArtiSoloMagaz.NTSDbField = ""
        Me.lbArtiSoloMagaz.Size = New System.Drawing.Size(61, 13)
        Me.lbArtiSoloMagaz.TabIndex = 50
        Me.lbArtiSoloMagaz.Text = "Magazzino:"
        Me.lbArtiSoloMagaz.Tooltip = ""
        Me.lbArtiSoloMagaz.UseMnemonic = False
        '
        'lbArtiPosiz
        '
        Me.lbArtiPosiz.BackColor = System.Drawing.Color.Transparent
        Me.lbArtiPosiz.Location = New System.Drawing.Point(420, 10)
        Me.lbArtiPosiz.Name = "lbArtiPosiz"
        Me.lbArtiPosiz.NTSDbField = ""
        Me.lbArtiPosiz.Size = New System.Drawing.Size(37, 13)
        Me.lbArtiPosiz.TabIndex = 47
        Me.lbArtiPosiz.Text = "0/0"
        Me.lbArtiPosiz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbArtiPosiz.Tooltip = ""
        Me.lbArtiPosiz.UseMnemonic = False
        '
        'cmdArtiSucc
        '
        Me.cmdArtiSucc.ImageText = ""
        Me.cmdArtiSucc.Location = New System.Drawing.Point(456, 5)
        Me.cmdArtiSucc.Name = "cmdArtiSucc"
        Me.cmdArtiSucc.Size = New System.Drawing.Size(69, 23)
        Me.cmdArtiSucc.TabIndex = 37
        Me.cmdArtiSucc.Text = "Successivo"
        '
        'cmdArtiPrec
        '
        Me.cmdArtiPrec.ImageText = ""
        Me.cmdArtiPrec.Location = New System.Drawing.Point(350, 5)
        Me.cmdArtiPrec.Name = "cmdArtiPrec"
        Me.cmdArtiPrec.Size = New System.Drawing.Size(71, 23)
        Me.cmdArtiPrec.TabIndex = 36
        Me.cmdArtiPrec.Text = "Precedente"
        '
        'cmdArtiSelez
        '
        Me.cmdArtiSelez.ImageText = ""
        Me.cmdArtiSelez.Location = New System.Drawing.Point(531, 5)
        Me.cmdArtiSelez.Name = "cmdArtiSelez"
        Me.cmdArtiSelez.Size = New System.Drawing.Size(113, 23)
        Me.cmdArtiSelez.TabIndex = 35
        Me.cmdArtiSelez.Text = "Seleziona"
        '
        'NtsTabPage4
        '
        Me.NtsTabPage4.AllowDrop = True
        Me.NtsTabPage4.Controls.Add(Me.pnDati6)
        Me.NtsTabPage4.Enable = True
        Me.NtsTabPage4.Name = "NtsTabPage4"
        Me.NtsTabPage4.Size = New System.Drawing.Size(783, 340)
        Me.NtsTabPage4.Text = "Dati - &4"
        '
        'pnDati6
        '
        Me.pnDati6.AllowDrop = True
        Me.pnDati6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnDati6.Appearance.Options.UseBackColor = True
        Me.pnDati6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnDati6.Controls.Add(Me.pnMagaz)
        Me.pnDati6.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnDati6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDati6.Location = New System.Drawing.Point(0, 0)
        Me.pnDati6.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnDati6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnDati6.Name = "pnDati6"
        Me.pnDati6.NTSActiveTrasparency = True
        Me.pnDati6.Size = New System.Drawing.Size(783, 340)
        Me.pnDati6.TabIndex = 2
        Me.pnDati6.Text = "NtsPanel2"
        '
        'pnMagaz
        '
        Me.pnMagaz.AllowDrop = True
        Me.pnMagaz.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnMagaz.Appearance.Options.UseBackColor = True
        Me.pnMagaz.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnMagaz.Controls.Add(Me.pnMagazBottom)
        Me.pnMagaz.Controls.Add(Me.pnMagazTop)
        Me.pnMagaz.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnMagaz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMagaz.Location = New System.Drawing.Point(0, 0)
        Me.pnMagaz.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnMagaz.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnMagaz.Name = "pnMagaz"
        Me.pnMagaz.NTSActiveTrasparency = True
        Me.pnMagaz.Size = New System.Drawing.Size(783, 340)
        Me.pnMagaz.TabIndex = 3
        Me.pnMagaz.Text = "Docum. magaz."
        '
        'pnMagazBottom
        '
        Me.pnMagazBottom.AllowDrop = True
        Me.pnMagazBottom.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnMagazBottom.Appearance.Options.UseBackColor = True
        Me.pnMagazBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnMagazBottom.Controls.Add(Me.grMag)
        Me.pnMagazBottom.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnMagazBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMagazBottom.Location = New System.Drawing.Point(0, 35)
        Me.pnMagazBottom.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnMagazBottom.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnMagazBottom.Name = "pnMagazBottom"
        Me.pnMagazBottom.NTSActiveTrasparency = True
        Me.pnMagazBottom.Size = New System.Drawing.Size(783, 305)
        Me.pnMagazBottom.TabIndex = 1
        Me.pnMagazBottom.Text = "NtsPanel2"
        '
        'grMag
        '
        Me.grMag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grMag.EmbeddedNavigator.Name = ""
        Me.grMag.Location = New System.Drawing.Point(0, 0)
        Me.grMag.MainView = Me.grvMag
        Me.grMag.Name = "grMag"
        Me.grMag.Size = New System.Drawing.Size(783, 305)
        Me.grMag.TabIndex = 0
        Me.grMag.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvMag})
        '
        'grvMag
        '
        Me.grvMag.ActiveFilterEnabled = False
        Me.grvMag.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tm_tipork, Me.tm_anno, Me.tm_serie, Me.tm_numdoc, Me.mm_riga, Me.tm_conto, Me.xx_magconto, Me.mm_codart, Me.mm_descr, Me.mm_unmis, Me.mm_colli, Me.mm_ump, Me.mm_quant, Me.xx_magprznet, Me.tm_tipobf, Me.xx_magtipobf, Me.tm_datdoc, Me.mm_valore, Me.mm_prezzo, Me.mm_scont1, Me.mm_scont2, Me.mm_magaz, Me.xx_magmagaz, Me.mm_magaz2, Me.mm_causale, Me.xx_magcausale, Me.mm_causale2, Me.tm_vistato})
        Me.grvMag.Enabled = True
        Me.grvMag.GridControl = Me.grMag
        Me.grvMag.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvMag.MinRowHeight = 14
        Me.grvMag.Name = "grvMag"
        Me.grvMag.NTSAllowDelete = True
        Me.grvMag.NTSAllowInsert = True
        Me.grvMag.NTSAllowUpdate = True
        Me.grvMag.NTSMenuContext = Nothing
        Me.grvMag.OptionsCustomization.AllowRowSizing = True
        Me.grvMag.OptionsFilter.AllowFilterEditor = False
        Me.grvMag.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvMag.OptionsNavigation.UseTabKey = False
        Me.grvMag.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvMag.OptionsView.ColumnAutoWidth = False
        Me.grvMag.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvMag.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvMag.OptionsView.ShowGroupPanel = False
        Me.grvMag.RowHeight = 14
        '
        'tm_tipork
        '
        Me.tm_tipork.AppearanceCell.Options.UseBackColor = True
        Me.tm_tipork.AppearanceCell.Options.UseTextOptions = True
        Me.tm_tipork.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tm_tipork.Caption = "Tipo doc."
        Me.tm_tipork.Enabled = True
        Me.tm_tipork.FieldName = "tm_tipork"
        Me.tm_tipork.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tm_tipork.Name = "tm_tipork"
        Me.tm_tipork.NTSRepositoryComboBox = Nothing
        Me.tm_tipork.NTSRepositoryItemCheck = Nothing
        Me.tm_tipork.NTSRepositoryItemMemo = Nothing
        Me.tm_tipork.NTSRepositoryItemText = Nothing
        Me.tm_tipork.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.tm_tipork.OptionsFilter.AllowFilter = False
        Me.tm_tipork.Visible = True
        Me.tm_tipork.VisibleIndex = 0
        '
        'tm_anno
        '
        Me.tm_anno.AppearanceCell.Options.UseBackColor = True
        Me.tm_anno.AppearanceCell.Options.UseTextOptions = True
        Me.tm_anno.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tm_anno.Caption = "Anno doc."
        Me.tm_anno.Enabled = True
        Me.tm_anno.FieldName = "tm_anno"
        Me.tm_anno.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tm_anno.Name = "tm_anno"
        Me.tm_anno.NTSRepositoryComboBox = Nothing
        Me.tm_anno.NTSRepositoryItemCheck = Nothing
        Me.tm_anno.NTSRepositoryItemMemo = Nothing
        Me.tm_anno.NTSRepositoryItemText = Nothing
        Me.tm_anno.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.tm_anno.OptionsFilter.AllowFilter = False
        Me.tm_anno.Visible = True
        Me.tm_anno.VisibleIndex = 1
        '
        'tm_serie
        '
        Me.tm_serie.AppearanceCell.Options.UseBackColor = True
        Me.tm_serie.AppearanceCell.Options.UseTextOptions = True
        Me.tm_serie.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tm_serie.Caption = "Serie doc."
        Me.tm_serie.Enabled = True
        Me.tm_serie.FieldName = "tm_serie"
        Me.tm_serie.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tm_serie.Name = "tm_serie"
        Me.tm_serie.NTSRepositoryComboBox = Nothing
        Me.tm_serie.NTSRepositoryItemCheck = Nothing
        Me.tm_serie.NTSRepositoryItemMemo = Nothing
        Me.tm_serie.NTSRepositoryItemText = Nothing
        Me.tm_serie.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.tm_serie.OptionsFilter.AllowFilter = False
        Me.tm_serie.Visible = True
        Me.tm_serie.VisibleIndex = 2
        '
        'tm_numdoc
        '
        Me.tm_numdoc.AppearanceCell.Options.UseBackColor = True
        Me.tm_numdoc.AppearanceCell.Options.UseTextOptions = True
        Me.tm_numdoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tm_numdoc.Caption = "Num. doc."
        Me.tm_numdoc.Enabled = True
        Me.tm_numdoc.FieldName = "tm_numdoc"
        Me.tm_numdoc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tm_numdoc.Name = "tm_numdoc"
        Me.tm_numdoc.NTSRepositoryComboBox = Nothing
        Me.tm_numdoc.NTSRepositoryItemCheck = Nothing
        Me.tm_numdoc.NTSRepositoryItemMemo = Nothing
        Me.tm_numdoc.NTSRepositoryItemText = Nothing
        Me.tm_numdoc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.tm_numdoc.OptionsFilter.AllowFilter = False
        Me.tm_numdoc.Visible = True
        Me.tm_numdoc.VisibleIndex = 3
        '
        'mm_riga
        '
        Me.mm_riga.AppearanceCell.Options.UseBackColor = True
        Me.mm_riga.AppearanceCell.Options.UseTextOptions = True
        Me.mm_riga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mm_riga.Caption = "Riga doc."
        Me.mm_riga.Enabled = True
        Me.mm_riga.FieldName = "mm_riga"
        Me.mm_riga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mm_riga.Name = "mm_riga"
        Me.mm_riga.NTSRepositoryComboBox = Nothing
        Me.mm_riga.NTSRepositoryItemCheck = Nothing
        Me.mm_riga.NTSRepositoryItemMemo = Nothing
        Me.mm_riga.NTSRepositoryItemText = Nothing
        Me.mm_riga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.mm_riga.OptionsFilter.AllowFilter = False
        Me.mm_riga.Visible = True
        Me.mm_riga.VisibleIndex = 4
        '
        'tm_conto
        '
        Me.tm_conto.AppearanceCell.Options.UseBackColor = True
        Me.tm_conto.AppearanceCell.Options.UseTextOptions = True
        Me.tm_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tm_conto.Caption = "Conto"
        Me.tm_conto.Enabled = True
        Me.tm_conto.FieldName = "tm_conto"
        Me.tm_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tm_conto.Name = "tm_conto"
        Me.tm_conto.NTSRepositoryComboBox = Nothing
        Me.tm_conto.NTSRepositoryItemCheck = Nothing
        Me.tm_conto.NTSRepositoryItemMemo = Nothing
        Me.tm_conto.NTSRepositoryItemText = Nothing
        Me.tm_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.tm_conto.OptionsFilter.AllowFilter = False
        Me.tm_conto.Visible = True
        Me.tm_conto.VisibleIndex = 5
        '
        'xx_magconto
        '
        Me.xx_magconto.AppearanceCell.Options.UseBackColor = True
        Me.xx_magconto.AppearanceCell.Options.UseTextOptions = True
        Me.xx_magconto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_magconto.Caption = "Descr. conto"
        Me.xx_magconto.Enabled = True
        Me.xx_magconto.FieldName = "xx_magconto"
        Me.xx_magconto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_magconto.Name = "xx_magconto"
        Me.xx_magconto.NTSRepositoryComboBox = Nothing
        Me.xx_magconto.NTSRepositoryItemCheck = Nothing
        Me.xx_magconto.NTSRepositoryItemMemo = Nothing
        Me.xx_magconto.NTSRepositoryItemText = Nothing
        Me.xx_magconto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_magconto.OptionsFilter.AllowFilter = False
        Me.xx_magconto.Visible = True
        Me.xx_magconto.VisibleIndex = 6
        '
        'mm_codart
        '
        Me.mm_codart.AppearanceCell.Options.UseBackColor = True
        Me.mm_codart.AppearanceCell.Options.UseTextOptions = True
        Me.mm_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mm_codart.Caption = "Articolo"
        Me.mm_codart.Enabled = True
        Me.mm_codart.FieldName = "mm_codart"
        Me.mm_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mm_codart.Name = "mm_codart"
        Me.mm_codart.NTSRepositoryComboBox = Nothing
        Me.mm_codart.NTSRepositoryItemCheck = Nothing
        Me.mm_codart.NTSRepositoryItemMemo = Nothing
        Me.mm_codart.NTSRepositoryItemText = Nothing
        Me.mm_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.mm_codart.OptionsFilter.AllowFilter = False
        Me.mm_codart.Visible = True
        Me.mm_codart.VisibleIndex = 7
        '
        'mm_descr
        '
        Me.mm_descr.AppearanceCell.Options.UseBackColor = True
    End Sub

End Class
