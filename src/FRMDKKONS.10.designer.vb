Partial Class FRMDKKONS
    Inherits SytaVan.FRM__CHIL

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    Private Sub InitializeComponentPart10()
        '
        'pnScoTop
        '
        Me.pnScoTop.Controls.Add(Me.cmdScoSelez)
        Me.pnScoTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnScoTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnScoTop.Location = New System.Drawing.Point(0, 0)
        Me.pnScoTop.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnScoTop.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnScoTop.Name = "pnScoTop"
        Me.pnScoTop.NTSActiveTrasparency = True
        Me.pnScoTop.Size = New System.Drawing.Size(783, 35)
        Me.pnScoTop.TabIndex = 0
        Me.pnScoTop.Text = "NtsPanel1"
        '
        'cmdScoFiltroCorr
        '
        Me.cmdScoFiltroCorr.ImagePath = ""
        Me.cmdScoFiltroCorr.ImageText = ""
        Me.cmdScoFiltroCorr.Location = New System.Drawing.Point(9, 6)
        Me.cmdScoFiltroCorr.Name = "cmdScoFiltroCorr"
        Me.cmdScoFiltroCorr.NTSContextMenu = Nothing
        Me.cmdScoFiltroCorr.Size = New System.Drawing.Size(63, 23)
        Me.cmdScoFiltroCorr.TabIndex = 49
        Me.cmdScoFiltroCorr.Text = "Filtro corr."
        '
        'lbSconti
        '
        Me.lbSconti.AutoSize = True
        Me.lbSconti.BackColor = System.Drawing.Color.Transparent
        Me.lbSconti.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSconti.Location = New System.Drawing.Point(9, 8)
        Me.lbSconti.Name = "lbSconti"
        Me.lbSconti.NTSDbField = ""
        Me.lbSconti.Size = New System.Drawing.Size(53, 16)
        Me.lbSconti.TabIndex = 48
        Me.lbSconti.Text = "SCONTI"
        Me.lbSconti.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbSconti.Tooltip = ""
        Me.lbSconti.UseMnemonic = False
        Me.lbSconti.Visible = False
        '
        'lbScoPosiz
        '
        Me.lbScoPosiz.BackColor = System.Drawing.Color.Transparent
        Me.lbScoPosiz.Location = New System.Drawing.Point(148, 11)
        Me.lbScoPosiz.Name = "lbScoPosiz"
        Me.lbScoPosiz.NTSDbField = ""
        Me.lbScoPosiz.Size = New System.Drawing.Size(37, 13)
        Me.lbScoPosiz.TabIndex = 47
        Me.lbScoPosiz.Text = "0/0"
        Me.lbScoPosiz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbScoPosiz.Tooltip = ""
        Me.lbScoPosiz.UseMnemonic = False
        '
        'cmdScoSucc
        '
        Me.cmdScoSucc.ImagePath = ""
        Me.cmdScoSucc.ImageText = ""
        Me.cmdScoSucc.Location = New System.Drawing.Point(184, 6)
        Me.cmdScoSucc.Name = "cmdScoSucc"
        Me.cmdScoSucc.NTSContextMenu = Nothing
        Me.cmdScoSucc.Size = New System.Drawing.Size(69, 23)
        Me.cmdScoSucc.TabIndex = 37
        Me.cmdScoSucc.Text = "Successivo"
        '
        'cmdScoPrec
        '
        Me.cmdScoPrec.ImagePath = ""
        Me.cmdScoPrec.ImageText = ""
        Me.cmdScoPrec.Location = New System.Drawing.Point(78, 6)
        Me.cmdScoPrec.Name = "cmdScoPrec"
        Me.cmdScoPrec.NTSContextMenu = Nothing
        Me.cmdScoPrec.Size = New System.Drawing.Size(71, 23)
        Me.cmdScoPrec.TabIndex = 36
        Me.cmdScoPrec.Text = "Precedente"
        '
        'cmdScoSelez
        '
        Me.cmdScoSelez.ImagePath = ""
        Me.cmdScoSelez.ImageText = ""
        Me.cmdScoSelez.Location = New System.Drawing.Point(259, 6)
        Me.cmdScoSelez.Name = "cmdScoSelez"
        Me.cmdScoSelez.NTSContextMenu = Nothing
        Me.cmdScoSelez.Size = New System.Drawing.Size(113, 23)
        Me.cmdScoSelez.TabIndex = 35
        Me.cmdScoSelez.Text = "Seleziona"
        '
        'pnMainTop
        '
        Me.pnMainTop.AllowDrop = True
        Me.pnMainTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnMainTop.Appearance.Options.UseBackColor = True
        Me.pnMainTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnMainTop.Controls.Add(Me.tsKonsTop)
        Me.pnMainTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnMainTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnMainTop.Location = New System.Drawing.Point(0, 30)
        Me.pnMainTop.Name = "pnMainTop"
        Me.pnMainTop.NTSActiveTrasparency = True
        Me.pnMainTop.Size = New System.Drawing.Size(792, 250)
        Me.pnMainTop.TabIndex = 5
        Me.pnMainTop.Text = "NtsPanel1"
        '
        'pnMainBottom
        '
        Me.pnMainBottom.AllowDrop = True
        Me.pnMainBottom.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnMainBottom.Appearance.Options.UseBackColor = True
        Me.pnMainBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnMainBottom.Controls.Add(Me.tsKonsBottom)
        Me.pnMainBottom.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnMainBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMainBottom.Location = New System.Drawing.Point(0, 280)
        Me.pnMainBottom.Name = "pnMainBottom"
        Me.pnMainBottom.NTSActiveTrasparency = True
        Me.pnMainBottom.Size = New System.Drawing.Size(792, 263)
        Me.pnMainBottom.TabIndex = 6
        Me.pnMainBottom.Text = "NtsPanel1"
        '
        'tsKonsBottom
        '
        Me.tsKonsBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsKonsBottom.Location = New System.Drawing.Point(0, 0)
        Me.tsKonsBottom.Name = "tsKonsBottom"
        Me.tsKonsBottom.SelectedTabPage = Me.NtsTabPage6
        Me.tsKonsBottom.Size = New System.Drawing.Size(792, 263)
        Me.tsKonsBottom.TabIndex = 0
        Me.tsKonsBottom.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.NtsTabPage6, Me.NtsTabPage7, Me.NtsTabPage8, Me.NtsTabPage9, Me.NtsTabPage10, Me.NtsTabPage11})
        Me.tsKonsBottom.Text = "NtsTabControl1"
        '
        'NtsTabPage6
        '
        Me.NtsTabPage6.AllowDrop = True
        Me.NtsTabPage6.Controls.Add(Me.pnDati6)
        Me.NtsTabPage6.Enable = True
        Me.NtsTabPage6.Name = "NtsTabPage6"
        Me.NtsTabPage6.Size = New System.Drawing.Size(783, 233)
        Me.NtsTabPage6.Text = "Dati - &6"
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
        Me.pnDati6.Name = "pnDati6"
        Me.pnDati6.NTSActiveTrasparency = True
        Me.pnDati6.Size = New System.Drawing.Size(783, 233)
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
        Me.pnMagaz.Name = "pnMagaz"
        Me.pnMagaz.NTSActiveTrasparency = True
        Me.pnMagaz.Size = New System.Drawing.Size(783, 233)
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
        Me.pnMagazBottom.Size = New System.Drawing.Size(783, 198)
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
        Me.grMag.Size = New System.Drawing.Size(783, 198)
        Me.grMag.TabIndex = 0
        Me.grMag.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvMag})
        '
        'grvMag
        '
        Me.grvMag.ActiveFilterEnabled = False
        Me.grvMag.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.xx_sel, Me.tm_tipork, Me.tm_anno, Me.tm_serie, Me.tm_numdoc, Me.mm_riga, Me.tm_conto, Me.xx_magconto, Me.mm_codart, Me.mm_descr, Me.mm_fase, Me.xx_magfase, Me.mm_unmis, Me.mm_colli, Me.mm_ump, Me.mm_quant, Me.xx_magprznet, Me.tm_tipobf, Me.xx_magtipobf, Me.tm_datdoc, Me.mm_valore, Me.mm_prezzo, Me.mm_scont1, Me.mm_scont2, Me.mm_scont3, Me.mm_magaz, Me.xx_magmagaz, Me.mm_magaz2, Me.mm_causale, Me.xx_magcausale, Me.mm_causale2, Me.tm_vistato, Me.mm_nprflevas, Me.tm_flfatt, Me.tm_scorpo, Me.tm_valuta})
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
        'xx_sel
        '
        Me.xx_sel.AppearanceCell.Options.UseBackColor = True
        Me.xx_sel.AppearanceCell.Options.UseTextOptions = True
        Me.xx_sel.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_sel.Caption = "Selez."
        Me.xx_sel.Enabled = True
        Me.xx_sel.FieldName = "xx_sel"
        Me.xx_sel.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_sel.Name = "xx_sel"
        Me.xx_sel.NTSRepositoryComboBox = Nothing
        Me.xx_sel.NTSRepositoryItemCheck = Nothing
        Me.xx_sel.NTSRepositoryItemMemo = Nothing
        Me.xx_sel.NTSRepositoryItemText = Nothing
        Me.xx_sel.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_sel.OptionsFilter.AllowFilter = False
        Me.xx_sel.Visible = True
        Me.xx_sel.VisibleIndex = 0
        '
        'tm_tipork
        '
        Me.tm_tipork.AppearanceCell.Options.UseBackColor = True
        Me.tm_tipork.AppearanceCell.Options.UseTextOptions = True
        Me.tm_tipork.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tm_tipork.Caption = "Tipo doc."
        Me.tm_tipork.Enabled = True
        Me.tm_tipork.FieldName = "tm_tipork"
        Me.tm_tipork.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tm_tipork.Name = "tm_tipork"
        Me.tm_tipork.NTSRepositoryComboBox = Nothing
        Me.tm_tipork.NTSRepositoryItemCheck = Nothing
        Me.tm_tipork.NTSRepositoryItemMemo = Nothing
        Me.tm_tipork.NTSRepositoryItemText = Nothing
        Me.tm_tipork.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tm_tipork.OptionsFilter.AllowFilter = False
        Me.tm_tipork.Visible = True
        Me.tm_tipork.VisibleIndex = 1
        '
        'tm_anno
        '
        Me.tm_anno.AppearanceCell.Options.UseBackColor = True
        Me.tm_anno.AppearanceCell.Options.UseTextOptions = True
        Me.tm_anno.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tm_anno.Caption = "Anno doc."
        Me.tm_anno.Enabled = True
        Me.tm_anno.FieldName = "tm_anno"
        Me.tm_anno.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tm_anno.Name = "tm_anno"
        Me.tm_anno.NTSRepositoryComboBox = Nothing
        Me.tm_anno.NTSRepositoryItemCheck = Nothing
        Me.tm_anno.NTSRepositoryItemMemo = Nothing
        Me.tm_anno.NTSRepositoryItemText = Nothing
        Me.tm_anno.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tm_anno.OptionsFilter.AllowFilter = False
        Me.tm_anno.Visible = True
        Me.tm_anno.VisibleIndex = 2
        '
        'tm_serie
        '
        Me.tm_serie.AppearanceCell.Options.UseBackColor = True
        Me.tm_serie.AppearanceCell.Options.UseTextOptions = True
        Me.tm_serie.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tm_serie.Caption = "Serie doc."
        Me.tm_serie.Enabled = True
        Me.tm_serie.FieldName = "tm_serie"
        Me.tm_serie.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tm_serie.Name = "tm_serie"
        Me.tm_serie.NTSRepositoryComboBox = Nothing
        Me.tm_serie.NTSRepositoryItemCheck = Nothing
        Me.tm_serie.NTSRepositoryItemMemo = Nothing
        Me.tm_serie.NTSRepositoryItemText = Nothing
        Me.tm_serie.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tm_serie.OptionsFilter.AllowFilter = False
        Me.tm_serie.Visible = True
        Me.tm_serie.VisibleIndex = 3
        '
        'tm_numdoc
        '
        Me.tm_numdoc.AppearanceCell.Options.UseBackColor = True
        Me.tm_numdoc.AppearanceCell.Options.UseTextOptions = True
        Me.tm_numdoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tm_numdoc.Caption = "Num. doc."
        Me.tm_numdoc.Enabled = True
        Me.tm_numdoc.FieldName = "tm_numdoc"
        Me.tm_numdoc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tm_numdoc.Name = "tm_numdoc"
        Me.tm_numdoc.NTSRepositoryComboBox = Nothing
        Me.tm_numdoc.NTSRepositoryItemCheck = Nothing
        Me.tm_numdoc.NTSRepositoryItemMemo = Nothing
        Me.tm_numdoc.NTSRepositoryItemText = Nothing
        Me.tm_numdoc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tm_numdoc.OptionsFilter.AllowFilter = False
        Me.tm_numdoc.Visible = True
        Me.tm_numdoc.VisibleIndex = 4
        '
        'mm_riga
        '
        Me.mm_riga.AppearanceCell.Options.UseBackColor = True
        Me.mm_riga.AppearanceCell.Options.UseTextOptions = True
        Me.mm_riga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mm_riga.Caption = "Riga doc."
        Me.mm_riga.Enabled = True
        Me.mm_riga.FieldName = "mm_riga"
        Me.mm_riga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mm_riga.Name = "mm_riga"
        Me.mm_riga.NTSRepositoryComboBox = Nothing
        Me.mm_riga.NTSRepositoryItemCheck = Nothing
        Me.mm_riga.NTSRepositoryItemMemo = Nothing
        Me.mm_riga.NTSRepositoryItemText = Nothing
        Me.mm_riga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mm_riga.OptionsFilter.AllowFilter = False
        Me.mm_riga.Visible = True
        Me.mm_riga.VisibleIndex = 5
        '
        'tm_conto
        '
        Me.tm_conto.AppearanceCell.Options.UseBackColor = True
        Me.tm_conto.AppearanceCell.Options.UseTextOptions = True
        Me.tm_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tm_conto.Caption = "Conto"
        Me.tm_conto.Enabled = True
        Me.tm_conto.FieldName = "tm_conto"
        Me.tm_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tm_conto.Name = "tm_conto"
        Me.tm_conto.NTSRepositoryComboBox = Nothing
        Me.tm_conto.NTSRepositoryItemCheck = Nothing
        Me.tm_conto.NTSRepositoryItemMemo = Nothing
        Me.tm_conto.NTSRepositoryItemText = Nothing
        Me.tm_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tm_conto.OptionsFilter.AllowFilter = False
        Me.tm_conto.Visible = True
        Me.tm_conto.VisibleIndex = 6
        '
        'xx_magconto
        '
        Me.xx_magconto.AppearanceCell.Options.UseBackColor = True
        Me.xx_magconto.AppearanceCell.Options.UseTextOptions = True
        Me.xx_magconto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_magconto.Caption = "Descr. conto"
        Me.xx_magconto.Enabled = True
        Me.xx_magconto.FieldName = "xx_magconto"
        Me.xx_magconto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_magconto.Name = "xx_magconto"
        Me.xx_magconto.NTSRepositoryComboBox = Nothing
        Me.xx_magconto.NTSRepositoryItemCheck = Nothing
        Me.xx_magconto.NTSRepositoryItemMemo = Nothing
        Me.xx_magconto.NTSRepositoryItemText = Nothing
        Me.xx_magconto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_magconto.OptionsFilter.AllowFilter = False
        Me.xx_magconto.Visible = True
        Me.xx_magconto.VisibleIndex = 7
        '
        'mm_codart
        '
        Me.mm_codart.AppearanceCell.Options.UseBackColor = True
        Me.mm_codart.AppearanceCell.Options.UseTextOptions = True
        Me.mm_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mm_codart.Caption = "Articolo"
        Me.mm_codart.Enabled = True
        Me.mm_codart.FieldName = "mm_codart"
        Me.mm_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mm_codart.Name = "mm_codart"
        Me.mm_codart.NTSRepositoryComboBox = Nothing
        Me.mm_codart.NTSRepositoryItemCheck = Nothing
        Me.mm_codart.NTSRepositoryItemMemo = Nothing
        Me.mm_codart.NTSRepositoryItemText = Nothing
        Me.mm_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mm_codart.OptionsFilter.AllowFilter = False
        Me.mm_codart.Visible = True
        Me.mm_codart.VisibleIndex = 8
        '
        'mm_descr
        '
        Me.mm_descr.AppearanceCell.Options.UseBackColor = True
        Me.mm_descr.AppearanceCell.Options.UseTextOptions = True
        Me.mm_descr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.mm_descr.VisibleIndex = 9
        '
        'mm_fase
        '
        Me.mm_fase.AppearanceCell.Options.UseBackColor = True
        Me.mm_fase.AppearanceCell.Options.UseTextOptions = True
        Me.mm_fase.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mm_fase.Caption = "Fase art."
        Me.mm_fase.Enabled = True
        Me.mm_fase.FieldName = "mm_fase"
        Me.mm_fase.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mm_fase.Name = "mm_fase"
        Me.mm_fase.NTSRepositoryComboBox = Nothing
        Me.mm_fase.NTSRepositoryItemCheck = Nothing
        Me.mm_fase.NTSRepositoryItemMemo = Nothing
        Me.mm_fase.NTSRepositoryItemText = Nothing
        Me.mm_fase.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mm_fase.OptionsFilter.AllowFilter = False
        Me.mm_fase.Visible = True
        Me.mm_fase.VisibleIndex = 10
        '
        'xx_magfase
        '
        Me.xx_magfase.AppearanceCell.Options.UseBackColor = True
        Me.xx_magfase.AppearanceCell.Options.UseTextOptions = True
        Me.xx_magfase.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_magfase.Caption = "Descr. fase"
        Me.xx_magfase.Enabled = True
        Me.xx_magfase.FieldName = "xx_magfase"
        Me.xx_magfase.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_magfase.Name = "xx_magfase"
        Me.xx_magfase.NTSRepositoryComboBox = Nothing
        Me.xx_magfase.NTSRepositoryItemCheck = Nothing
        Me.xx_magfase.NTSRepositoryItemMemo = Nothing
        Me.xx_magfase.NTSRepositoryItemText = Nothing
        Me.xx_magfase.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_magfase.OptionsFilter.AllowFilter = False
        Me.xx_magfase.Visible = True
        Me.xx_magfase.VisibleIndex = 11
        '
        'mm_unmis
        '
        Me.mm_unmis.AppearanceCell.Options.UseBackColor = True
        Me.mm_unmis.AppearanceCell.Options.UseTextOptions = True
        Me.mm_unmis.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.mm_unmis.VisibleIndex = 12
        '
        'mm_colli
        '
        Me.mm_colli.AppearanceCell.Options.UseBackColor = True
        Me.mm_colli.AppearanceCell.Options.UseTextOptions = True
        Me.mm_colli.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.mm_colli.VisibleIndex = 13
        '
        'mm_ump
        '
        Me.mm_ump.AppearanceCell.Options.UseBackColor = True
        Me.mm_ump.AppearanceCell.Options.UseTextOptions = True
        Me.mm_ump.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.mm_ump.VisibleIndex = 14
        '
        'mm_quant
        '
        Me.mm_quant.AppearanceCell.Options.UseBackColor = True
        Me.mm_quant.AppearanceCell.Options.UseTextOptions = True
        Me.mm_quant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.mm_quant.VisibleIndex = 15
        '
        'xx_magprznet
        '
        Me.xx_magprznet.AppearanceCell.Options.UseBackColor = True
        Me.xx_magprznet.AppearanceCell.Options.UseTextOptions = True
        Me.xx_magprznet.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.xx_magprznet.VisibleIndex = 16
        '
        'tm_tipobf
        '
        Me.tm_tipobf.AppearanceCell.Options.UseBackColor = True
        Me.tm_tipobf.AppearanceCell.Options.UseTextOptions = True
        Me.tm_tipobf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.tm_tipobf.VisibleIndex = 17
        '
        'xx_magtipobf
        '
        Me.xx_magtipobf.AppearanceCell.Options.UseBackColor = True
        Me.xx_magtipobf.AppearanceCell.Options.UseTextOptions = True
        Me.xx_magtipobf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.xx_magtipobf.VisibleIndex = 18
        '
        'tm_datdoc
        '
        Me.tm_datdoc.AppearanceCell.Options.UseBackColor = True
        Me.tm_datdoc.AppearanceCell.Options.UseTextOptions = True
        Me.tm_datdoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.tm_datdoc.VisibleIndex = 19
        '
        'mm_valore
        '
        Me.mm_valore.AppearanceCell.Options.UseBackColor = True
        Me.mm_valore.AppearanceCell.Options.UseTextOptions = True
        Me.mm_valore.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.mm_valore.VisibleIndex = 20
        '
        'mm_prezzo
        '
        Me.mm_prezzo.AppearanceCell.Options.UseBackColor = True
        Me.mm_prezzo.AppearanceCell.Options.UseTextOptions = True
        Me.mm_prezzo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.mm_prezzo.VisibleIndex = 21
        '
        'mm_scont1
        '
        Me.mm_scont1.AppearanceCell.Options.UseBackColor = True
        Me.mm_scont1.AppearanceCell.Options.UseTextOptions = True
        Me.mm_scont1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.mm_scont1.VisibleIndex = 22
        '
        'mm_scont2
        '
        Me.mm_scont2.AppearanceCell.Options.UseBackColor = True
        Me.mm_scont2.AppearanceCell.Options.UseTextOptions = True
        Me.mm_scont2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.mm_scont2.VisibleIndex = 23
        '
        'mm_scont3
        '
        Me.mm_scont3.AppearanceCell.Options.UseBackColor = True
        Me.mm_scont3.AppearanceCell.Options.UseTextOptions = True
        Me.mm_scont3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mm_scont3.Caption = "Sc. 3"
        Me.mm_scont3.Enabled = True
        Me.mm_scont3.FieldName = "mm_scont3"
        Me.mm_scont3.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mm_scont3.Name = "mm_scont3"
        Me.mm_scont3.NTSRepositoryComboBox = Nothing
        Me.mm_scont3.NTSRepositoryItemCheck = Nothing
        Me.mm_scont3.NTSRepositoryItemMemo = Nothing
        Me.mm_scont3.NTSRepositoryItemText = Nothing

    End Sub

End Class
