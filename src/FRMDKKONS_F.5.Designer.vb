Imports SytaVan.CLN__STD
Partial Class FRMDKKONS_F
    Inherits FRM__CHIL

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    Private Sub InitializeComponentPart5()
        'N.B.:La procedura può essere modificata in Progettazione Windows Form.
        'Non modificarla nell'editor del codice.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMDKKONS_F))
        Me.mm_descr.AppearanceCell.Options.UseTextOptions = True
        Me.mm_descr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mm_descr.Caption = "Descr. articolo"
        Me.mm_descr.Enabled = True
        Me.mm_descr.FieldName = "mm_descr"
        Me.mm_descr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mm_descr.Name = "mm_descr"
        Me.mm_descr.NTSRepositoryComboBox = Nothing
        Me.mm_descr.NTSRepositoryItemCheck = Nothing
        Me.mm_descr.NTSRepositoryItemMemo = Nothing
        Me.mm_descr.NTSRepositoryItemText = Nothing
        Me.mm_descr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mm_descr.OptionsFilter.AllowFilter = False
        Me.mm_descr.Visible = True
        Me.mm_descr.VisibleIndex = 8
        Me.mm_unmis.AppearanceCell.Options.UseBackColor = True
        Me.mm_unmis.AppearanceCell.Options.UseTextOptions = True
        Me.mm_unmis.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mm_unmis.Caption = "UM"
        Me.mm_unmis.Enabled = True
        Me.mm_unmis.FieldName = "mm_unmis"
        Me.mm_unmis.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mm_unmis.Name = "mm_unmis"
        Me.mm_unmis.NTSRepositoryComboBox = Nothing
        Me.mm_unmis.NTSRepositoryItemCheck = Nothing
        Me.mm_unmis.NTSRepositoryItemMemo = Nothing
        Me.mm_unmis.NTSRepositoryItemText = Nothing
        Me.mm_unmis.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mm_unmis.OptionsFilter.AllowFilter = False
        Me.mm_unmis.Visible = True
        Me.mm_unmis.VisibleIndex = 9
        Me.mm_colli.AppearanceCell.Options.UseBackColor = True
        Me.mm_colli.AppearanceCell.Options.UseTextOptions = True
        Me.mm_colli.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mm_colli.Caption = "Colli"
        Me.mm_colli.Enabled = True
        Me.mm_colli.FieldName = "mm_colli"
        Me.mm_colli.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mm_colli.Name = "mm_colli"
        Me.mm_colli.NTSRepositoryComboBox = Nothing
        Me.mm_colli.NTSRepositoryItemCheck = Nothing
        Me.mm_colli.NTSRepositoryItemMemo = Nothing
        Me.mm_colli.NTSRepositoryItemText = Nothing
        Me.mm_colli.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mm_colli.OptionsFilter.AllowFilter = False
        Me.mm_colli.Visible = True
        Me.mm_colli.VisibleIndex = 10
        Me.mm_ump.AppearanceCell.Options.UseBackColor = True
        Me.mm_ump.AppearanceCell.Options.UseTextOptions = True
        Me.mm_ump.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mm_ump.Caption = "UMP"
        Me.mm_ump.Enabled = True
        Me.mm_ump.FieldName = "mm_ump"
        Me.mm_ump.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mm_ump.Name = "mm_ump"
        Me.mm_ump.NTSRepositoryComboBox = Nothing
        Me.mm_ump.NTSRepositoryItemCheck = Nothing
        Me.mm_ump.NTSRepositoryItemMemo = Nothing
        Me.mm_ump.NTSRepositoryItemText = Nothing
        Me.mm_ump.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mm_ump.OptionsFilter.AllowFilter = False
        Me.mm_ump.Visible = True
        Me.mm_ump.VisibleIndex = 11
        Me.mm_quant.AppearanceCell.Options.UseBackColor = True
        Me.mm_quant.AppearanceCell.Options.UseTextOptions = True
        Me.mm_quant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mm_quant.Caption = "Q.ta"
        Me.mm_quant.Enabled = True
        Me.mm_quant.FieldName = "mm_quant"
        Me.mm_quant.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mm_quant.Name = "mm_quant"
        Me.mm_quant.NTSRepositoryComboBox = Nothing
        Me.mm_quant.NTSRepositoryItemCheck = Nothing
        Me.mm_quant.NTSRepositoryItemMemo = Nothing
        Me.mm_quant.NTSRepositoryItemText = Nothing
        Me.mm_quant.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mm_quant.OptionsFilter.AllowFilter = False
        Me.mm_quant.Visible = True
        Me.mm_quant.VisibleIndex = 12
        Me.xx_magprznet.AppearanceCell.Options.UseBackColor = True
        Me.xx_magprznet.AppearanceCell.Options.UseTextOptions = True
        Me.xx_magprznet.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_magprznet.Caption = "Prezzo netto"
        Me.xx_magprznet.Enabled = True
        Me.xx_magprznet.FieldName = "xx_magprznet"
        Me.xx_magprznet.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_magprznet.Name = "xx_magprznet"
        Me.xx_magprznet.NTSRepositoryComboBox = Nothing
        Me.xx_magprznet.NTSRepositoryItemCheck = Nothing
        Me.xx_magprznet.NTSRepositoryItemMemo = Nothing
        Me.xx_magprznet.NTSRepositoryItemText = Nothing
        Me.xx_magprznet.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_magprznet.OptionsFilter.AllowFilter = False
        Me.xx_magprznet.Visible = True
        Me.xx_magprznet.VisibleIndex = 13
        Me.tm_tipobf.AppearanceCell.Options.UseBackColor = True
        Me.tm_tipobf.AppearanceCell.Options.UseTextOptions = True
        Me.tm_tipobf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tm_tipobf.Caption = "Tipo BF"
        Me.tm_tipobf.Enabled = True
        Me.tm_tipobf.FieldName = "tm_tipobf"
        Me.tm_tipobf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tm_tipobf.Name = "tm_tipobf"
        Me.tm_tipobf.NTSRepositoryComboBox = Nothing
        Me.tm_tipobf.NTSRepositoryItemCheck = Nothing
        Me.tm_tipobf.NTSRepositoryItemMemo = Nothing
        Me.tm_tipobf.NTSRepositoryItemText = Nothing
        Me.tm_tipobf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tm_tipobf.OptionsFilter.AllowFilter = False
        Me.tm_tipobf.Visible = True
        Me.tm_tipobf.VisibleIndex = 14
        Me.xx_magtipobf.AppearanceCell.Options.UseBackColor = True
        Me.xx_magtipobf.AppearanceCell.Options.UseTextOptions = True
        Me.xx_magtipobf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_magtipobf.Caption = "Descr. tipo BF"
        Me.xx_magtipobf.Enabled = True
        Me.xx_magtipobf.FieldName = "xx_magtipobf"
        Me.xx_magtipobf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_magtipobf.Name = "xx_magtipobf"
        Me.xx_magtipobf.NTSRepositoryComboBox = Nothing
        Me.xx_magtipobf.NTSRepositoryItemCheck = Nothing
        Me.xx_magtipobf.NTSRepositoryItemMemo = Nothing
        Me.xx_magtipobf.NTSRepositoryItemText = Nothing
        Me.xx_magtipobf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_magtipobf.OptionsFilter.AllowFilter = False
        Me.xx_magtipobf.Visible = True
        Me.xx_magtipobf.VisibleIndex = 15
        Me.tm_datdoc.AppearanceCell.Options.UseBackColor = True
        Me.tm_datdoc.AppearanceCell.Options.UseTextOptions = True
        Me.tm_datdoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tm_datdoc.Caption = "Data doc."
        Me.tm_datdoc.Enabled = True
        Me.tm_datdoc.FieldName = "tm_datdoc"
        Me.tm_datdoc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tm_datdoc.Name = "tm_datdoc"
        Me.tm_datdoc.NTSRepositoryComboBox = Nothing
        Me.tm_datdoc.NTSRepositoryItemCheck = Nothing
        Me.tm_datdoc.NTSRepositoryItemMemo = Nothing
        Me.tm_datdoc.NTSRepositoryItemText = Nothing
        Me.tm_datdoc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tm_datdoc.OptionsFilter.AllowFilter = False
        Me.tm_datdoc.Visible = True
        Me.tm_datdoc.VisibleIndex = 16
        Me.mm_valore.AppearanceCell.Options.UseBackColor = True
        Me.mm_valore.AppearanceCell.Options.UseTextOptions = True
        Me.mm_valore.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mm_valore.Caption = "Valore"
        Me.mm_valore.Enabled = True
        Me.mm_valore.FieldName = "mm_valore"
        Me.mm_valore.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mm_valore.Name = "mm_valore"
        Me.mm_valore.NTSRepositoryComboBox = Nothing
        Me.mm_valore.NTSRepositoryItemCheck = Nothing
        Me.mm_valore.NTSRepositoryItemMemo = Nothing
        Me.mm_valore.NTSRepositoryItemText = Nothing
        Me.mm_valore.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mm_valore.OptionsFilter.AllowFilter = False
        Me.mm_valore.Visible = True
        Me.mm_valore.VisibleIndex = 17
        Me.mm_prezzo.AppearanceCell.Options.UseBackColor = True
        Me.mm_prezzo.AppearanceCell.Options.UseTextOptions = True
        Me.mm_prezzo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mm_prezzo.Caption = "Prezzo"
        Me.mm_prezzo.Enabled = True
        Me.mm_prezzo.FieldName = "mm_prezzo"
        Me.mm_prezzo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mm_prezzo.Name = "mm_prezzo"
        Me.mm_prezzo.NTSRepositoryComboBox = Nothing
        Me.mm_prezzo.NTSRepositoryItemCheck = Nothing
        Me.mm_prezzo.NTSRepositoryItemMemo = Nothing
        Me.mm_prezzo.NTSRepositoryItemText = Nothing
        Me.mm_prezzo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mm_prezzo.OptionsFilter.AllowFilter = False
        Me.mm_prezzo.Visible = True
        Me.mm_prezzo.VisibleIndex = 18
        Me.mm_scont1.AppearanceCell.Options.UseBackColor = True
        Me.mm_scont1.AppearanceCell.Options.UseTextOptions = True
        Me.mm_scont1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mm_scont1.Caption = "Sc. 1"
        Me.mm_scont1.Enabled = True
        Me.mm_scont1.FieldName = "mm_scont1"
        Me.mm_scont1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mm_scont1.Name = "mm_scont1"
        Me.mm_scont1.NTSRepositoryComboBox = Nothing
        Me.mm_scont1.NTSRepositoryItemCheck = Nothing
        Me.mm_scont1.NTSRepositoryItemMemo = Nothing
        Me.mm_scont1.NTSRepositoryItemText = Nothing
        Me.mm_scont1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mm_scont1.OptionsFilter.AllowFilter = False
        Me.mm_scont1.Visible = True
        Me.mm_scont1.VisibleIndex = 19
        Me.mm_scont2.AppearanceCell.Options.UseBackColor = True
        Me.mm_scont2.AppearanceCell.Options.UseTextOptions = True
        Me.mm_scont2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mm_scont2.Caption = "Sc. 2"
        Me.mm_scont2.Enabled = True
        Me.mm_scont2.FieldName = "mm_scont2"
        Me.mm_scont2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mm_scont2.Name = "mm_scont2"
        Me.mm_scont2.NTSRepositoryComboBox = Nothing
        Me.mm_scont2.NTSRepositoryItemCheck = Nothing
        Me.mm_scont2.NTSRepositoryItemMemo = Nothing
        Me.mm_scont2.NTSRepositoryItemText = Nothing
        Me.mm_scont2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mm_scont2.OptionsFilter.AllowFilter = False
        Me.mm_scont2.Visible = True
        Me.mm_scont2.VisibleIndex = 20
        Me.mm_magaz.AppearanceCell.Options.UseBackColor = True
        Me.mm_magaz.AppearanceCell.Options.UseTextOptions = True
        Me.mm_magaz.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mm_magaz.Caption = "Magaz."
        Me.mm_magaz.Enabled = True
        Me.mm_magaz.FieldName = "mm_magaz"
        Me.mm_magaz.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mm_magaz.Name = "mm_magaz"
        Me.mm_magaz.NTSRepositoryComboBox = Nothing
        Me.mm_magaz.NTSRepositoryItemCheck = Nothing
        Me.mm_magaz.NTSRepositoryItemMemo = Nothing
        Me.mm_magaz.NTSRepositoryItemText = Nothing
        Me.mm_magaz.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mm_magaz.OptionsFilter.AllowFilter = False
        Me.mm_magaz.Visible = True
        Me.mm_magaz.VisibleIndex = 21
        Me.xx_magmagaz.AppearanceCell.Options.UseBackColor = True
        Me.xx_magmagaz.AppearanceCell.Options.UseTextOptions = True
        Me.xx_magmagaz.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_magmagaz.Caption = "Descr. magaz."
        Me.xx_magmagaz.Enabled = True
        Me.xx_magmagaz.FieldName = "xx_magmagaz"
        Me.xx_magmagaz.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_magmagaz.Name = "xx_magmagaz"
        Me.xx_magmagaz.NTSRepositoryComboBox = Nothing
        Me.xx_magmagaz.NTSRepositoryItemCheck = Nothing
        Me.xx_magmagaz.NTSRepositoryItemMemo = Nothing
        Me.xx_magmagaz.NTSRepositoryItemText = Nothing
        Me.xx_magmagaz.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_magmagaz.OptionsFilter.AllowFilter = False
        Me.xx_magmagaz.Visible = True
        Me.xx_magmagaz.VisibleIndex = 22
        Me.mm_magaz2.AppearanceCell.Options.UseBackColor = True
        Me.mm_magaz2.AppearanceCell.Options.UseTextOptions = True
        Me.mm_magaz2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mm_magaz2.Caption = "Magaz. 2"
        Me.mm_magaz2.Enabled = True
        Me.mm_magaz2.FieldName = "mm_magaz2"
        Me.mm_magaz2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mm_magaz2.Name = "mm_magaz2"
        Me.mm_magaz2.NTSRepositoryComboBox = Nothing
        Me.mm_magaz2.NTSRepositoryItemCheck = Nothing
        Me.mm_magaz2.NTSRepositoryItemMemo = Nothing
        Me.mm_magaz2.NTSRepositoryItemText = Nothing
        Me.mm_magaz2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mm_magaz2.OptionsFilter.AllowFilter = False
        Me.mm_magaz2.Visible = True
        Me.mm_magaz2.VisibleIndex = 23
        Me.mm_causale.AppearanceCell.Options.UseBackColor = True
        Me.mm_causale.AppearanceCell.Options.UseTextOptions = True
        Me.mm_causale.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mm_causale.Caption = "Causale"
        Me.mm_causale.Enabled = True
        Me.mm_causale.FieldName = "mm_causale"
        Me.mm_causale.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mm_causale.Name = "mm_causale"
        Me.mm_causale.NTSRepositoryComboBox = Nothing
        Me.mm_causale.NTSRepositoryItemCheck = Nothing
        Me.mm_causale.NTSRepositoryItemMemo = Nothing
        Me.mm_causale.NTSRepositoryItemText = Nothing
        Me.mm_causale.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mm_causale.OptionsFilter.AllowFilter = False
        Me.mm_causale.Visible = True
        Me.mm_causale.VisibleIndex = 24
        Me.xx_magcausale.AppearanceCell.Options.UseBackColor = True
        Me.xx_magcausale.AppearanceCell.Options.UseTextOptions = True
        Me.xx_magcausale.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_magcausale.Caption = "Descr. causale"
        Me.xx_magcausale.Enabled = True
        Me.xx_magcausale.FieldName = "xx_magcausale"
        Me.xx_magcausale.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_magcausale.Name = "xx_magcausale"
        Me.xx_magcausale.NTSRepositoryComboBox = Nothing
        Me.xx_magcausale.NTSRepositoryItemCheck = Nothing
        Me.xx_magcausale.NTSRepositoryItemMemo = Nothing
        Me.xx_magcausale.NTSRepositoryItemText = Nothing
        Me.xx_magcausale.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_magcausale.OptionsFilter.AllowFilter = False
        Me.xx_magcausale.Visible = True
        Me.xx_magcausale.VisibleIndex = 25
        Me.mm_causale2.AppearanceCell.Options.UseBackColor = True
        Me.mm_causale2.AppearanceCell.Options.UseTextOptions = True
        Me.mm_causale2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mm_causale2.Caption = "Caus. 2"
        Me.mm_causale2.Enabled = True
        Me.mm_causale2.FieldName = "mm_causale2"
        Me.mm_causale2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mm_causale2.Name = "mm_causale2"
        Me.mm_causale2.NTSRepositoryComboBox = Nothing
        Me.mm_causale2.NTSRepositoryItemCheck = Nothing
        Me.mm_causale2.NTSRepositoryItemMemo = Nothing
        Me.mm_causale2.NTSRepositoryItemText = Nothing
        Me.mm_causale2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mm_causale2.OptionsFilter.AllowFilter = False
        Me.mm_causale2.Visible = True
        Me.mm_causale2.VisibleIndex = 26
        Me.tm_vistato.AppearanceCell.Options.UseBackColor = True
        Me.tm_vistato.AppearanceCell.Options.UseTextOptions = True
        Me.tm_vistato.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tm_vistato.Caption = "Vistato"
        Me.tm_vistato.Enabled = True
        Me.tm_vistato.FieldName = "tm_vistato"
        Me.tm_vistato.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tm_vistato.Name = "tm_vistato"
        Me.tm_vistato.NTSRepositoryComboBox = Nothing
        Me.tm_vistato.NTSRepositoryItemCheck = Nothing
        Me.tm_vistato.NTSRepositoryItemMemo = Nothing
        Me.tm_vistato.NTSRepositoryItemText = Nothing
        Me.tm_vistato.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tm_vistato.OptionsFilter.AllowFilter = False
        '
        'pnMagazTop
        '
        Me.pnMagazTop.AllowDrop = True
        Me.pnMagazTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnMagazTop.Appearance.Options.UseBackColor = True
        Me.pnMagazTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnMagazTop.Controls.Add(Me.cmdRicarica4)
        Me.pnMagazTop.Controls.Add(Me.cmdMagFiltroCorr)
        Me.pnMagazTop.Controls.Add(Me.lbMagPosiz)
        Me.pnMagazTop.Controls.Add(Me.cmdMagSucc)
        Me.pnMagazTop.Controls.Add(Me.cmdMagPrec)
        Me.pnMagazTop.Controls.Add(Me.cmdMagSelez)
        Me.pnMagazTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnMagazTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnMagazTop.Location = New System.Drawing.Point(0, 0)
        Me.pnMagazTop.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnMagazTop.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnMagazTop.Name = "pnMagazTop"
        Me.pnMagazTop.NTSActiveTrasparency = True
        Me.pnMagazTop.Size = New System.Drawing.Size(783, 35)
        Me.pnMagazTop.TabIndex = 0
        Me.pnMagazTop.Text = "NtsPanel1"
        '
        'cmdRicarica4
        '
        Me.cmdRicarica4.Image = CType(resources.GetObject("cmdRicarica4.Image"), System.Drawing.Image)
        Me.cmdRicarica4.ImageText = ""
        Me.cmdRicarica4.Location = New System.Drawing.Point(377, 6)
        Me.cmdRicarica4.Name = "cmdRicarica4"
        Me.cmdRicarica4.Size = New System.Drawing.Size(28, 23)
        Me.cmdRicarica4.TabIndex = 52
        Me.cmdRicarica4.ToolTip = "Ricarica griglia"
        '
        'cmdMagFiltroCorr
        '
        Me.cmdMagFiltroCorr.ImageText = ""
        Me.cmdMagFiltroCorr.Location = New System.Drawing.Point(8, 6)
        Me.cmdMagFiltroCorr.Name = "cmdMagFiltroCorr"
        Me.cmdMagFiltroCorr.Size = New System.Drawing.Size(63, 23)
        Me.cmdMagFiltroCorr.TabIndex = 49
        Me.cmdMagFiltroCorr.Text = "Filtro corr."
        '
        'lbMagPosiz
        '
        Me.lbMagPosiz.BackColor = System.Drawing.Color.Transparent
        Me.lbMagPosiz.Location = New System.Drawing.Point(147, 11)
        Me.lbMagPosiz.Name = "lbMagPosiz"
        Me.lbMagPosiz.NTSDbField = ""
        Me.lbMagPosiz.Size = New System.Drawing.Size(37, 13)
        Me.lbMagPosiz.TabIndex = 47
        Me.lbMagPosiz.Text = "0/0"
        Me.lbMagPosiz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbMagPosiz.Tooltip = ""
        Me.lbMagPosiz.UseMnemonic = False
        '
        'cmdMagSucc
        '
        Me.cmdMagSucc.ImageText = ""
        Me.cmdMagSucc.Location = New System.Drawing.Point(183, 6)
        Me.cmdMagSucc.Name = "cmdMagSucc"
        Me.cmdMagSucc.Size = New System.Drawing.Size(69, 23)
        Me.cmdMagSucc.TabIndex = 37
        Me.cmdMagSucc.Text = "Successivo"
        '
        'cmdMagPrec
        '
        Me.cmdMagPrec.ImageText = ""
        Me.cmdMagPrec.Location = New System.Drawing.Point(77, 6)
        Me.cmdMagPrec.Name = "cmdMagPrec"
        Me.cmdMagPrec.Size = New System.Drawing.Size(71, 23)
        Me.cmdMagPrec.TabIndex = 36
        Me.cmdMagPrec.Text = "Precedente"
        '
        'cmdMagSelez
        '
        Me.cmdMagSelez.ImageText = ""
        Me.cmdMagSelez.Location = New System.Drawing.Point(258, 6)
        Me.cmdMagSelez.Name = "cmdMagSelez"
        Me.cmdMagSelez.Size = New System.Drawing.Size(113, 23)
        Me.cmdMagSelez.TabIndex = 35
        Me.cmdMagSelez.Text = "Seleziona"
        '
        'NtsTabPage5
        '
        Me.NtsTabPage5.AllowDrop = True
        Me.NtsTabPage5.Controls.Add(Me.pnDati7)
        Me.NtsTabPage5.Enable = True
        Me.NtsTabPage5.Name = "NtsTabPage5"
        Me.NtsTabPage5.Size = New System.Drawing.Size(783, 340)
        Me.NtsTabPage5.Text = "Dati - &5"
        '
        'pnDati7
        '
        Me.pnDati7.AllowDrop = True
        Me.pnDati7.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnDati7.Appearance.Options.UseBackColor = True
        Me.pnDati7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnDati7.Controls.Add(Me.pnScadenze)
        Me.pnDati7.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnDati7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDati7.Location = New System.Drawing.Point(0, 0)
        Me.pnDati7.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnDati7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnDati7.Name = "pnDati7"
        Me.pnDati7.NTSActiveTrasparency = True
        Me.pnDati7.Size = New System.Drawing.Size(783, 340)
        Me.pnDati7.TabIndex = 2
        Me.pnDati7.Text = "NtsPanel2"
        '
        'pnScadenze
        '
        Me.pnScadenze.AllowDrop = True
        Me.pnScadenze.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnScadenze.Appearance.Options.UseBackColor = True
        Me.pnScadenze.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnScadenze.Controls.Add(Me.pnScadBottom)
        Me.pnScadenze.Controls.Add(Me.pnScadTop)
        Me.pnScadenze.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnScadenze.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnScadenze.Location = New System.Drawing.Point(0, 0)
        Me.pnScadenze.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnScadenze.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnScadenze.Name = "pnScadenze"
        Me.pnScadenze.NTSActiveTrasparency = True
        Me.pnScadenze.Size = New System.Drawing.Size(783, 340)
        Me.pnScadenze.TabIndex = 5
        Me.pnScadenze.Text = "Scadenze"
        '
        'pnScadBottom
        '
        Me.pnScadBottom.AllowDrop = True
        Me.pnScadBottom.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnScadBottom.Appearance.Options.UseBackColor = True
        Me.pnScadBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnScadBottom.Controls.Add(Me.grScad)
        Me.pnScadBottom.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnScadBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnScadBottom.Location = New System.Drawing.Point(0, 35)
        Me.pnScadBottom.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnScadBottom.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnScadBottom.Name = "pnScadBottom"
        Me.pnScadBottom.NTSActiveTrasparency = True
        Me.pnScadBottom.Size = New System.Drawing.Size(783, 305)
        Me.pnScadBottom.TabIndex = 1
        Me.pnScadBottom.Text = "NtsPanel2"
        '
        'grScad
        '
        Me.grScad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grScad.EmbeddedNavigator.Name = ""
        Me.grScad.Location = New System.Drawing.Point(0, 0)
        Me.grScad.MainView = Me.grvScad
        Me.grScad.Name = "grScad"
        Me.grScad.Size = New System.Drawing.Size(783, 305)
        Me.grScad.TabIndex = 1
        Me.grScad.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvScad})
        '
        'grvScad
        '
        Me.grvScad.ActiveFilterEnabled = False
        Me.grvScad.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.sc_conto, Me.xx_scadconto, Me.sc_datsca, Me.sc_importo, Me.sc_tippaga, Me.sc_codpaga, Me.xx_codpaga, Me.sc_annpar, Me.sc_alfpar, Me.sc_numpar, Me.sc_numrata, Me.sc_insolu, Me.sc_abi, Me.sc_cab, Me.sc_banc1, Me.sc_banc2, Me.sc_controp, Me.xx_scadcontrop, Me.sc_codbanc, Me.xx_codbanc, Me.sc_flsaldato, Me.sc_codincdiff, Me.sc_dtsaldato})
        Me.grvScad.Enabled = True
        Me.grvScad.GridControl = Me.grScad
        Me.grvScad.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvScad.MinRowHeight = 14
        Me.grvScad.Name = "grvScad"
        Me.grvScad.NTSAllowDelete = True
        Me.grvScad.NTSAllowInsert = True
        Me.grvScad.NTSAllowUpdate = True
        Me.grvScad.NTSMenuContext = Nothing
        Me.grvScad.OptionsCustomization.AllowRowSizing = True
        Me.grvScad.OptionsFilter.AllowFilterEditor = False
        Me.grvScad.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvScad.OptionsNavigation.UseTabKey = False
        Me.grvScad.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvScad.OptionsView.ColumnAutoWidth = False
        Me.grvScad.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvScad.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvScad.OptionsView.ShowGroupPanel = False
        Me.grvScad.RowHeight = 14
        '
        'sc_conto
        '
        Me.sc_conto.AppearanceCell.Options.UseBackColor = True
        Me.sc_conto.AppearanceCell.Options.UseTextOptions = True
        Me.sc_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.sc_conto.Caption = "Conto"
        Me.sc_conto.Enabled = True
        Me.sc_conto.FieldName = "sc_conto"
        Me.sc_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sc_conto.Name = "sc_conto"
        Me.sc_conto.NTSRepositoryComboBox = Nothing
        Me.sc_conto.NTSRepositoryItemCheck = Nothing
        Me.sc_conto.NTSRepositoryItemMemo = Nothing
        Me.sc_conto.NTSRepositoryItemText = Nothing
        Me.sc_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sc_conto.OptionsFilter.AllowFilter = False
        Me.sc_conto.Visible = True
        Me.sc_conto.VisibleIndex = 0
        '
        'xx_scadconto
        '
        Me.xx_scadconto.AppearanceCell.Options.UseBackColor = True
        Me.xx_scadconto.AppearanceCell.Options.UseTextOptions = True
        Me.xx_scadconto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_scadconto.Caption = "Descr. conto"
        Me.xx_scadconto.Enabled = True
        Me.xx_scadconto.FieldName = "xx_scadconto"
        Me.xx_scadconto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_scadconto.Name = "xx_scadconto"
        Me.xx_scadconto.NTSRepositoryComboBox = Nothing
        Me.xx_scadconto.NTSRepositoryItemCheck = Nothing
        Me.xx_scadconto.NTSRepositoryItemMemo = Nothing
        Me.xx_scadconto.NTSRepositoryItemText = Nothing
        Me.xx_scadconto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_scadconto.OptionsFilter.AllowFilter = False
        Me.xx_scadconto.Visible = True
        Me.xx_scadconto.VisibleIndex = 1
        '
        'sc_datsca
        '
        Me.sc_datsca.AppearanceCell.Options.UseBackColor = True
        Me.sc_datsca.AppearanceCell.Options.UseTextOptions = True
        Me.sc_datsca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.sc_datsca.Caption = "Data scad."
        Me.sc_datsca.Enabled = True
        Me.sc_datsca.FieldName = "sc_datsca"
        Me.sc_datsca.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sc_datsca.Name = "sc_datsca"
        Me.sc_datsca.NTSRepositoryComboBox = Nothing
        Me.sc_datsca.NTSRepositoryItemCheck = Nothing
        Me.sc_datsca.NTSRepositoryItemMemo = Nothing
        Me.sc_datsca.NTSRepositoryItemText = Nothing
        Me.sc_datsca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sc_datsca.OptionsFilter.AllowFilter = False
        Me.sc_datsca.Visible = True
        Me.sc_datsca.VisibleIndex = 2
        '
        'sc_importo
        '
        Me.sc_importo.AppearanceCell.Options.UseBackColor = True
        Me.sc_importo.AppearanceCell.Options.UseTextOptions = True
        Me.sc_importo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.sc_importo.Caption = "Importo"
        Me.sc_importo.Enabled = True
        Me.sc_importo.FieldName = "sc_importo"
        Me.sc_importo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sc_importo.Name = "sc_importo"
        Me.sc_importo.NTSRepositoryComboBox = Nothing
        Me.sc_importo.NTSRepositoryItemCheck = Nothing
        Me.sc_importo.NTSRepositoryItemMemo = Nothing
        Me.sc_importo.NTSRepositoryItemText = Nothing
        Me.sc_importo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sc_importo.OptionsFilter.AllowFilter = False
        Me.sc_importo.Visible = True
        Me.sc_importo.VisibleIndex = 3
        '
        'sc_tippaga
        '
        Me.sc_tippaga.AppearanceCell.Options.UseBackColor = True
        Me.sc_tippaga.AppearanceCell.Options.UseTextOptions = True
        Me.sc_tippaga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.sc_tippaga.Caption = "Tipo pag."
        Me.sc_tippaga.Enabled = True
        Me.sc_tippaga.FieldName = "sc_tippaga"
        Me.sc_tippaga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sc_tippaga.Name = "sc_tippaga"
        Me.sc_tippaga.NTSRepositoryComboBox = Nothing
        Me.sc_tippaga.NTSRepositoryItemCheck = Nothing
        Me.sc_tippaga.NTSRepositoryItemMemo = Nothing
        Me.sc_tippaga.NTSRepositoryItemText = Nothing
        Me.sc_tippaga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sc_tippaga.OptionsFilter.AllowFilter = False
        Me.sc_tippaga.Visible = True
        Me.sc_tippaga.VisibleIndex = 4
        '
        'sc_codpaga
        '
        Me.sc_codpaga.AppearanceCell.Options.UseBackColor = True
        Me.sc_codpaga.AppearanceCell.Options.UseTextOptions = True
        Me.sc_codpaga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.sc_codpaga.Caption = "Cod. pagam."
        Me.sc_codpaga.Enabled = True
        Me.sc_codpaga.FieldName = "sc_codpaga"
        Me.sc_codpaga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sc_codpaga.Name = "sc_codpaga"
        Me.sc_codpaga.NTSRepositoryComboBox = Nothing
        Me.sc_codpaga.NTSRepositoryItemCheck = Nothing
        Me.sc_codpaga.NTSRepositoryItemMemo = Nothing
        Me.sc_codpaga.NTSRepositoryItemText = Nothing
        Me.sc_codpaga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sc_codpaga.OptionsFilter.AllowFilter = False
        Me.sc_codpaga.Visible = True
        Me.sc_codpaga.VisibleIndex = 5
        '
        'xx_codpaga
        '
        Me.xx_codpaga.AppearanceCell.Options.UseBackColor = True
        Me.xx_codpaga.AppearanceCell.Options.UseTextOptions = True
        Me.xx_codpaga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_codpaga.Caption = "Descr. pagam."
        Me.xx_codpaga.Enabled = True
        Me.xx_codpaga.FieldName = "xx_codpaga"
        Me.xx_codpaga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_codpaga.Name = "xx_codpaga"
        Me.xx_codpaga.NTSRepositoryComboBox = Nothing
        Me.xx_codpaga.NTSRepositoryItemCheck = Nothing
        Me.xx_codpaga.NTSRepositoryItemMemo = Nothing
        Me.xx_codpaga.NTSRepositoryItemText = Nothing
        Me.xx_codpaga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]

    End Sub

End Class
