Partial Class FRMDKKONS
    Inherits SytaVan.FRM__CHIL

    Private Sub InitializeComponentPart3()
        '
        'an_telef
        '
        Me.an_telef.NTSRepositoryItemMemo = Nothing
        Me.an_telef.NTSRepositoryItemText = Nothing
        Me.an_telef.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.an_telef.OptionsFilter.AllowFilter = False
        Me.an_telef.Visible = True
        Me.an_telef.VisibleIndex = 9
        '
        'an_faxtlx
        '
        Me.an_faxtlx.AppearanceCell.Options.UseBackColor = True
        Me.an_faxtlx.AppearanceCell.Options.UseTextOptions = True
        Me.an_faxtlx.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.an_faxtlx.Caption = "Fax"
        Me.an_faxtlx.Enabled = True
        Me.an_faxtlx.FieldName = "an_faxtlx"
        Me.an_faxtlx.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.an_faxtlx.Name = "an_faxtlx"
        Me.an_faxtlx.NTSRepositoryComboBox = Nothing
        Me.an_faxtlx.NTSRepositoryItemCheck = Nothing
        Me.an_faxtlx.NTSRepositoryItemMemo = Nothing
        Me.an_faxtlx.NTSRepositoryItemText = Nothing
        Me.an_faxtlx.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.an_faxtlx.OptionsFilter.AllowFilter = False
        Me.an_faxtlx.Visible = True
        Me.an_faxtlx.VisibleIndex = 10
        '
        'an_email
        '
        Me.an_email.AppearanceCell.Options.UseBackColor = True
        Me.an_email.AppearanceCell.Options.UseTextOptions = True
        Me.an_email.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.an_email.Caption = "e-mail"
        Me.an_email.Enabled = True
        Me.an_email.FieldName = "an_email"
        Me.an_email.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.an_email.Name = "an_email"
        Me.an_email.NTSRepositoryComboBox = Nothing
        Me.an_email.NTSRepositoryItemCheck = Nothing
        Me.an_email.NTSRepositoryItemMemo = Nothing
        Me.an_email.NTSRepositoryItemText = Nothing
        Me.an_email.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.an_email.OptionsFilter.AllowFilter = False
        Me.an_email.Visible = True
        Me.an_email.VisibleIndex = 11
        '
        'an_note2
        '
        Me.an_note2.AppearanceCell.Options.UseBackColor = True
        Me.an_note2.AppearanceCell.Options.UseTextOptions = True
        Me.an_note2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.an_note2.Caption = "Note 2"
        Me.an_note2.Enabled = True
        Me.an_note2.FieldName = "an_note2"
        Me.an_note2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.an_note2.Name = "an_note2"
        Me.an_note2.NTSRepositoryComboBox = Nothing
        Me.an_note2.NTSRepositoryItemCheck = Nothing
        Me.an_note2.NTSRepositoryItemMemo = Nothing
        Me.an_note2.NTSRepositoryItemText = Nothing
        Me.an_note2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.an_note2.OptionsFilter.AllowFilter = False
        Me.an_note2.Visible = True
        Me.an_note2.VisibleIndex = 12
        '
        'an_codfis
        '
        Me.an_codfis.AppearanceCell.Options.UseBackColor = True
        Me.an_codfis.AppearanceCell.Options.UseTextOptions = True
        Me.an_codfis.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.an_codfis.Caption = "Cod. Fiscale"
        Me.an_codfis.Enabled = True
        Me.an_codfis.FieldName = "an_codfis"
        Me.an_codfis.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.an_codfis.Name = "an_codfis"
        Me.an_codfis.NTSRepositoryComboBox = Nothing
        Me.an_codfis.NTSRepositoryItemCheck = Nothing
        Me.an_codfis.NTSRepositoryItemMemo = Nothing
        Me.an_codfis.NTSRepositoryItemText = Nothing
        Me.an_codfis.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.an_codfis.OptionsFilter.AllowFilter = False
        Me.an_codfis.Visible = True
        Me.an_codfis.VisibleIndex = 13
        '
        'an_pariva
        '
        Me.an_pariva.AppearanceCell.Options.UseBackColor = True
        Me.an_pariva.AppearanceCell.Options.UseTextOptions = True
        Me.an_pariva.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.an_pariva.Caption = "Part. IVA"
        Me.an_pariva.Enabled = True
        Me.an_pariva.FieldName = "an_pariva"
        Me.an_pariva.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.an_pariva.Name = "an_pariva"
        Me.an_pariva.NTSRepositoryComboBox = Nothing
        Me.an_pariva.NTSRepositoryItemCheck = Nothing
        Me.an_pariva.NTSRepositoryItemMemo = Nothing
        Me.an_pariva.NTSRepositoryItemText = Nothing
        Me.an_pariva.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.an_pariva.OptionsFilter.AllowFilter = False
        Me.an_pariva.Visible = True
        Me.an_pariva.VisibleIndex = 14
        '
        'xx_errorecfpi
        '
        Me.xx_errorecfpi.AppearanceCell.Options.UseBackColor = True
        Me.xx_errorecfpi.AppearanceCell.Options.UseTextOptions = True
        Me.xx_errorecfpi.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_errorecfpi.Caption = "Errore CF\PI"
        Me.xx_errorecfpi.Enabled = True
        Me.xx_errorecfpi.FieldName = "xx_errorecfpi"
        Me.xx_errorecfpi.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_errorecfpi.Name = "xx_errorecfpi"
        Me.xx_errorecfpi.NTSRepositoryComboBox = Nothing
        Me.xx_errorecfpi.NTSRepositoryItemCheck = Nothing
        Me.xx_errorecfpi.NTSRepositoryItemMemo = Nothing
        Me.xx_errorecfpi.NTSRepositoryItemText = Nothing
        Me.xx_errorecfpi.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_errorecfpi.OptionsFilter.AllowFilter = False
        '
        'pnContoTop
        '
        Me.pnContoTop.AllowDrop = True
        Me.pnContoTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnContoTop.Appearance.Options.UseBackColor = True
        Me.pnContoTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.pnContoTop.Controls.Add(Me.cmdContoFiltroCorr)
        Me.pnContoTop.Controls.Add(Me.lbContoPosiz)
        Me.pnContoTop.Controls.Add(Me.cmdContoSucc)
        Me.pnContoTop.Controls.Add(Me.cmdContoPrec)
        Me.pnContoTop.Controls.Add(Me.cmdContoSelez)
        Me.pnContoTop.Controls.Add(Me.lbConto)
        Me.pnContoTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnContoTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnContoTop.Location = New System.Drawing.Point(0, 0)
        Me.pnContoTop.Name = "pnContoTop"
        Me.pnContoTop.NTSActiveTrasparency = True
        Me.pnContoTop.Size = New System.Drawing.Size(783, 35)
        Me.pnContoTop.TabIndex = 0
        Me.pnContoTop.Text = "NtsPanel1"
        '
        'cmdContoFiltroCorr
        '
        Me.cmdContoFiltroCorr.ImagePath = ""
        Me.cmdContoFiltroCorr.ImageText = ""
        Me.cmdContoFiltroCorr.Location = New System.Drawing.Point(9, 6)
        Me.cmdContoFiltroCorr.Name = "cmdContoFiltroCorr"
        Me.cmdContoFiltroCorr.NTSContextMenu = Nothing
        Me.cmdContoFiltroCorr.Size = New System.Drawing.Size(63, 23)
        Me.cmdContoFiltroCorr.TabIndex = 50
        Me.cmdContoFiltroCorr.Text = "Filtro corr."
        '
        'lbContoPosiz
        '
        Me.lbContoPosiz.BackColor = System.Drawing.Color.Transparent
        Me.lbContoPosiz.Location = New System.Drawing.Point(148, 11)
        Me.lbContoPosiz.Name = "lbContoPosiz"
        Me.lbContoPosiz.NTSDbField = ""
        Me.lbContoPosiz.Size = New System.Drawing.Size(37, 13)
        Me.lbContoPosiz.TabIndex = 47
        Me.lbContoPosiz.Text = "0/0"
        Me.lbContoPosiz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbContoPosiz.Tooltip = ""
        Me.lbContoPosiz.UseMnemonic = False
        '
        'cmdContoSucc
        '
        Me.cmdContoSucc.ImagePath = ""
        Me.cmdContoSucc.ImageText = ""
        Me.cmdContoSucc.Location = New System.Drawing.Point(184, 6)
        Me.cmdContoSucc.Name = "cmdContoSucc"
        Me.cmdContoSucc.NTSContextMenu = Nothing
        Me.cmdContoSucc.Size = New System.Drawing.Size(69, 23)
        Me.cmdContoSucc.TabIndex = 37
        Me.cmdContoSucc.Text = "Successivo"
        '
        'cmdContoPrec
        '
        Me.cmdContoPrec.ImagePath = ""
        Me.cmdContoPrec.ImageText = ""
        Me.cmdContoPrec.Location = New System.Drawing.Point(78, 6)
        Me.cmdContoPrec.Name = "cmdContoPrec"
        Me.cmdContoPrec.NTSContextMenu = Nothing
        Me.cmdContoPrec.Size = New System.Drawing.Size(71, 23)
        Me.cmdContoPrec.TabIndex = 36
        Me.cmdContoPrec.Text = "Precedente"
        '
        'cmdContoSelez
        '
        Me.cmdContoSelez.ImagePath = ""
        Me.cmdContoSelez.ImageText = ""
        Me.cmdContoSelez.Location = New System.Drawing.Point(259, 6)
        Me.cmdContoSelez.Name = "cmdContoSelez"
        Me.cmdContoSelez.NTSContextMenu = Nothing
        Me.cmdContoSelez.Size = New System.Drawing.Size(113, 23)
        Me.cmdContoSelez.TabIndex = 35
        Me.cmdContoSelez.Text = "Seleziona"
        '
        'lbConto
        '
        Me.lbConto.AutoSize = True
        Me.lbConto.BackColor = System.Drawing.Color.Transparent
        Me.lbConto.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbConto.Location = New System.Drawing.Point(9, 8)
        Me.lbConto.Name = "lbConto"
        Me.lbConto.NTSDbField = ""
        Me.lbConto.Size = New System.Drawing.Size(138, 16)
        Me.lbConto.TabIndex = 48
        Me.lbConto.Text = "CLIENTI / FORNITORI"
        Me.lbConto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbConto.Tooltip = ""
        Me.lbConto.UseMnemonic = False
        Me.lbConto.Visible = False
        '
        'NtsTabPage2
        '
        Me.NtsTabPage2.AllowDrop = True
        Me.NtsTabPage2.Controls.Add(Me.pnDati2)
        Me.NtsTabPage2.Enable = True
        Me.NtsTabPage2.Name = "NtsTabPage2"
        Me.NtsTabPage2.Size = New System.Drawing.Size(783, 220)
        Me.NtsTabPage2.Text = "Dati - &2"
        '
        'pnDati2
        '
        Me.pnDati2.AllowDrop = True
        Me.pnDati2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnDati2.Appearance.Options.UseBackColor = True
        Me.pnDati2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.pnDati2.Controls.Add(Me.pnOrdini)
        Me.pnDati2.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnDati2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDati2.Location = New System.Drawing.Point(0, 0)
        Me.pnDati2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnDati2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnDati2.Name = "pnDati2"
        Me.pnDati2.NTSActiveTrasparency = True
        Me.pnDati2.Size = New System.Drawing.Size(783, 220)
        Me.pnDati2.TabIndex = 1
        Me.pnDati2.Text = "NtsPanel2"
        '
        'pnOrdini
        '
        Me.pnOrdini.AllowDrop = True
        Me.pnOrdini.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnOrdini.Appearance.Options.UseBackColor = True
        Me.pnOrdini.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.pnOrdini.Controls.Add(Me.pnOrdiniBottom)
        Me.pnOrdini.Controls.Add(Me.pnOrdiniTop)
        Me.pnOrdini.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnOrdini.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnOrdini.Location = New System.Drawing.Point(0, 0)
        Me.pnOrdini.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnOrdini.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnOrdini.Name = "pnOrdini"
        Me.pnOrdini.NTSActiveTrasparency = True
        Me.pnOrdini.Size = New System.Drawing.Size(783, 220)
        Me.pnOrdini.TabIndex = 2
        Me.pnOrdini.Text = "Ordini/impegni"
        '
        'pnOrdiniBottom
        '
        Me.pnOrdiniBottom.AllowDrop = True
        Me.pnOrdiniBottom.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnOrdiniBottom.Appearance.Options.UseBackColor = True
        Me.pnOrdiniBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.pnOrdiniBottom.Controls.Add(Me.grOrd)
        Me.pnOrdiniBottom.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnOrdiniBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnOrdiniBottom.Location = New System.Drawing.Point(0, 35)
        Me.pnOrdiniBottom.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnOrdiniBottom.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnOrdiniBottom.Name = "pnOrdiniBottom"
        Me.pnOrdiniBottom.NTSActiveTrasparency = True
        Me.pnOrdiniBottom.Size = New System.Drawing.Size(783, 185)
        Me.pnOrdiniBottom.TabIndex = 1
        Me.pnOrdiniBottom.Text = "NtsPanel2"
        '
        'grOrd
        '
        Me.grOrd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grOrd.EmbeddedNavigator.Name = ""
        Me.grOrd.Location = New System.Drawing.Point(0, 0)
        Me.grOrd.MainView = Me.grvOrd
        Me.grOrd.Name = "grOrd"
        Me.grOrd.Size = New System.Drawing.Size(783, 185)
        Me.grOrd.TabIndex = 0
        Me.grOrd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvOrd})
        '
        'grvOrd
        '
        Me.grvOrd.ActiveFilterEnabled = False
        Me.grvOrd.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.xx_osel, Me.td_tipork, Me.td_anno, Me.td_serie, Me.td_numord, Me.mo_riga, Me.td_conto, Me.xx_conto, Me.mo_codart, Me.mo_descr, Me.mo_fase, Me.xx_ordfase, Me.mo_datcons, Me.xx_ordqtares, Me.mo_unmis, Me.mo_colli, Me.mo_ump, Me.mo_quant, Me.xx_ordprznet, Me.mo_quaeva, Me.mo_flevas, Me.mo_quapre, Me.td_tipobf, Me.xx_tipobf, Me.td_datord, Me.mo_valore, Me.mo_valoremm, Me.mo_prezzo, Me.mo_scont1, Me.mo_scont2, Me.mo_scont3, Me.mo_magaz, Me.xx_ordmagaz, Me.mo_magaz2, Me.xx_ordesist, Me.xx_orddispnetta, Me.xx_descr2, Me.xx_blocco})
        Me.grvOrd.Enabled = True
        Me.grvOrd.GridControl = Me.grOrd
        Me.grvOrd.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvOrd.MinRowHeight = 14
        Me.grvOrd.Name = "grvOrd"
        Me.grvOrd.NTSAllowDelete = True
        Me.grvOrd.NTSAllowInsert = True
        Me.grvOrd.NTSAllowUpdate = True
        Me.grvOrd.NTSMenuContext = Nothing
        Me.grvOrd.OptionsCustomization.AllowRowSizing = True
        Me.grvOrd.OptionsFilter.AllowFilterEditor = False
        Me.grvOrd.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvOrd.OptionsNavigation.UseTabKey = False
        Me.grvOrd.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvOrd.OptionsView.ColumnAutoWidth = False
        Me.grvOrd.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvOrd.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvOrd.OptionsView.ShowGroupPanel = False
        Me.grvOrd.RowHeight = 14
        '
        'xx_osel
        '
        Me.xx_osel.AppearanceCell.Options.UseBackColor = True
        Me.xx_osel.AppearanceCell.Options.UseTextOptions = True
        Me.xx_osel.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_osel.Caption = "Selez."
        Me.xx_osel.Enabled = True
        Me.xx_osel.FieldName = "xx_osel"
        Me.xx_osel.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_osel.Name = "xx_osel"
        Me.xx_osel.NTSRepositoryComboBox = Nothing
        Me.xx_osel.NTSRepositoryItemCheck = Nothing
        Me.xx_osel.NTSRepositoryItemMemo = Nothing
        Me.xx_osel.NTSRepositoryItemText = Nothing
        Me.xx_osel.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_osel.OptionsFilter.AllowFilter = False
        Me.xx_osel.Visible = True
        Me.xx_osel.VisibleIndex = 0
        '
        'td_tipork
        '
        Me.td_tipork.AppearanceCell.Options.UseBackColor = True
        Me.td_tipork.AppearanceCell.Options.UseTextOptions = True
        Me.td_tipork.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_tipork.Caption = "Tipo ord."
        Me.td_tipork.Enabled = True
        Me.td_tipork.FieldName = "td_tipork"
        Me.td_tipork.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_tipork.Name = "td_tipork"
        Me.td_tipork.NTSRepositoryComboBox = Nothing
        Me.td_tipork.NTSRepositoryItemCheck = Nothing
        Me.td_tipork.NTSRepositoryItemMemo = Nothing
        Me.td_tipork.NTSRepositoryItemText = Nothing
        Me.td_tipork.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_tipork.OptionsFilter.AllowFilter = False
        Me.td_tipork.Visible = True
        Me.td_tipork.VisibleIndex = 1
        '
        'td_anno
        '
        Me.td_anno.AppearanceCell.Options.UseBackColor = True
        Me.td_anno.AppearanceCell.Options.UseTextOptions = True
        Me.td_anno.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_anno.Caption = "Anno ord."
        Me.td_anno.Enabled = True
        Me.td_anno.FieldName = "td_anno"
        Me.td_anno.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_anno.Name = "td_anno"
        Me.td_anno.NTSRepositoryComboBox = Nothing
        Me.td_anno.NTSRepositoryItemCheck = Nothing
        Me.td_anno.NTSRepositoryItemMemo = Nothing
        Me.td_anno.NTSRepositoryItemText = Nothing
        Me.td_anno.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_anno.OptionsFilter.AllowFilter = False
        Me.td_anno.Visible = True
        Me.td_anno.VisibleIndex = 2
        '
        'td_serie
        '
        Me.td_serie.AppearanceCell.Options.UseBackColor = True
        Me.td_serie.AppearanceCell.Options.UseTextOptions = True
        Me.td_serie.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_serie.Caption = "Serie ord."
        Me.td_serie.Enabled = True
        Me.td_serie.FieldName = "td_serie"
        Me.td_serie.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_serie.Name = "td_serie"
        Me.td_serie.NTSRepositoryComboBox = Nothing
        Me.td_serie.NTSRepositoryItemCheck = Nothing
        Me.td_serie.NTSRepositoryItemMemo = Nothing
        Me.td_serie.NTSRepositoryItemText = Nothing
        Me.td_serie.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_serie.OptionsFilter.AllowFilter = False
        Me.td_serie.Visible = True
        Me.td_serie.VisibleIndex = 3
        '
        'td_numord
        '
        Me.td_numord.AppearanceCell.Options.UseBackColor = True
        Me.td_numord.AppearanceCell.Options.UseTextOptions = True
        Me.td_numord.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_numord.Caption = "Num. ord."
        Me.td_numord.Enabled = True
        Me.td_numord.FieldName = "td_numord"
        Me.td_numord.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_numord.Name = "td_numord"
        Me.td_numord.NTSRepositoryComboBox = Nothing
        Me.td_numord.NTSRepositoryItemCheck = Nothing
        Me.td_numord.NTSRepositoryItemMemo = Nothing
        Me.td_numord.NTSRepositoryItemText = Nothing
        Me.td_numord.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_numord.OptionsFilter.AllowFilter = False
        Me.td_numord.Visible = True
        Me.td_numord.VisibleIndex = 4
        '
        'mo_riga
        '
        Me.mo_riga.AppearanceCell.Options.UseBackColor = True
        Me.mo_riga.AppearanceCell.Options.UseTextOptions = True
        Me.mo_riga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_riga.Caption = "Riga ord."
        Me.mo_riga.Enabled = True
        Me.mo_riga.FieldName = "mo_riga"
        Me.mo_riga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_riga.Name = "mo_riga"
        Me.mo_riga.NTSRepositoryComboBox = Nothing
        Me.mo_riga.NTSRepositoryItemCheck = Nothing
        Me.mo_riga.NTSRepositoryItemMemo = Nothing
        Me.mo_riga.NTSRepositoryItemText = Nothing
        Me.mo_riga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.mo_riga.OptionsFilter.AllowFilter = False
        Me.mo_riga.Visible = True
        Me.mo_riga.VisibleIndex = 5
        '
        'td_conto
        '
        Me.td_conto.AppearanceCell.Options.UseBackColor = True
        Me.td_conto.AppearanceCell.Options.UseTextOptions = True
        Me.td_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_conto.Caption = "Conto"
        Me.td_conto.Enabled = True
        Me.td_conto.FieldName = "td_conto"
        Me.td_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_conto.Name = "td_conto"
        Me.td_conto.NTSRepositoryComboBox = Nothing
        Me.td_conto.NTSRepositoryItemCheck = Nothing
        Me.td_conto.NTSRepositoryItemMemo = Nothing
        Me.td_conto.NTSRepositoryItemText = Nothing
        Me.td_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_conto.OptionsFilter.AllowFilter = False
        Me.td_conto.Visible = True
        Me.td_conto.VisibleIndex = 6
        '
        'xx_conto
        '
        Me.xx_conto.AppearanceCell.Options.UseBackColor = True
        Me.xx_conto.AppearanceCell.Options.UseTextOptions = True
        Me.xx_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_conto.Caption = "Descr. conto"
        Me.xx_conto.Enabled = True
        Me.xx_conto.FieldName = "xx_conto"
        Me.xx_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_conto.Name = "xx_conto"
        Me.xx_conto.NTSRepositoryComboBox = Nothing
        Me.xx_conto.NTSRepositoryItemCheck = Nothing
        Me.xx_conto.NTSRepositoryItemMemo = Nothing
        Me.xx_conto.NTSRepositoryItemText = Nothing
        Me.xx_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_conto.OptionsFilter.AllowFilter = False
        Me.xx_conto.Visible = True
        Me.xx_conto.VisibleIndex = 7
        '
        'mo_codart
        '
        Me.mo_codart.AppearanceCell.Options.UseBackColor = True
        Me.mo_codart.AppearanceCell.Options.UseTextOptions = True
        Me.mo_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_codart.Caption = "Articolo"
        Me.mo_codart.Enabled = True
        Me.mo_codart.FieldName = "mo_codart"
        Me.mo_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_codart.Name = "mo_codart"
        Me.mo_codart.NTSRepositoryComboBox = Nothing
        Me.mo_codart.NTSRepositoryItemCheck = Nothing
        Me.mo_codart.NTSRepositoryItemMemo = Nothing
        Me.mo_codart.NTSRepositoryItemText = Nothing
        Me.mo_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.mo_codart.OptionsFilter.AllowFilter = False
        Me.mo_codart.Visible = True
        Me.mo_codart.VisibleIndex = 8
        '
        'mo_descr
        '
        Me.mo_descr.AppearanceCell.Options.UseBackColor = True
        Me.mo_descr.AppearanceCell.Options.UseTextOptions = True
        Me.mo_descr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_descr.Caption = "Descr. articolo"
        Me.mo_descr.Enabled = True
        Me.mo_descr.FieldName = "mo_descr"
        Me.mo_descr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_descr.Name = "mo_descr"
        Me.mo_descr.NTSRepositoryComboBox = Nothing
        Me.mo_descr.NTSRepositoryItemCheck = Nothing
        Me.mo_descr.NTSRepositoryItemMemo = Nothing
        Me.mo_descr.NTSRepositoryItemText = Nothing
        Me.mo_descr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.mo_descr.OptionsFilter.AllowFilter = False
        Me.mo_descr.Visible = True
        Me.mo_descr.VisibleIndex = 9
        '
        'mo_fase
        '
        Me.mo_fase.AppearanceCell.Options.UseBackColor = True
        Me.mo_fase.AppearanceCell.Options.UseTextOptions = True
        Me.mo_fase.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_fase.Caption = "Fase art."
        Me.mo_fase.Enabled = True
        Me.mo_fase.FieldName = "mo_fase"
        Me.mo_fase.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_fase.Name = "mo_fase"
        Me.mo_fase.NTSRepositoryComboBox = Nothing
        Me.mo_fase.NTSRepositoryItemCheck = Nothing
        Me.mo_fase.NTSRepositoryItemMemo = Nothing
        Me.mo_fase.NTSRepositoryItemText = Nothing
        Me.mo_fase.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.mo_fase.OptionsFilter.AllowFilter = False
        Me.mo_fase.Visible = True
        Me.mo_fase.VisibleIndex = 10
        '
        'xx_ordfase
        '
        Me.xx_ordfase.AppearanceCell.Options.UseBackColor = True
        Me.xx_ordfase.AppearanceCell.Options.UseTextOptions = True
        Me.xx_ordfase.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_ordfase.Caption = "Descr. fase"
        Me.xx_ordfase.Enabled = True
        Me.xx_ordfase.FieldName = "xx_ordfase"
        Me.xx_ordfase.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_ordfase.Name = "xx_ordfase"
        Me.xx_ordfase.NTSRepositoryComboBox = Nothing
        Me.xx_ordfase.NTSRepositoryItemCheck = Nothing
        Me.xx_ordfase.NTSRepositoryItemMemo = Nothing
        Me.xx_ordfase.NTSRepositoryItemText = Nothing
        Me.xx_ordfase.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_ordfase.OptionsFilter.AllowFilter = False
        Me.xx_ordfase.Visible = True
        Me.xx_ordfase.VisibleIndex = 11
        '
        'mo_datcons
        '
        Me.mo_datcons.AppearanceCell.Options.UseBackColor = True
        Me.mo_datcons.AppearanceCell.Options.UseTextOptions = True
        Me.mo_datcons.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_datcons.Caption = "Data cons."
        Me.mo_datcons.Enabled = True
        Me.mo_datcons.FieldName = "mo_datcons"
        Me.mo_datcons.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_datcons.Name = "mo_datcons"
        Me.mo_datcons.NTSRepositoryComboBox = Nothing
        Me.mo_datcons.NTSRepositoryItemCheck = Nothing
        Me.mo_datcons.NTSRepositoryItemMemo = Nothing
        Me.mo_datcons.NTSRepositoryItemText = Nothing
        Me.mo_datcons.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.mo_datcons.OptionsFilter.AllowFilter = False
        Me.mo_datcons.Visible = True
        Me.mo_datcons.VisibleIndex = 12
        '
        'xx_ordqtares
        '
        Me.xx_ordqtares.AppearanceCell.Options.UseBackColor = True
        Me.xx_ordqtares.AppearanceCell.Options.UseTextOptions = True
        Me.xx_ordqtares.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_ordqtares.Caption = "Qta resid."
        Me.xx_ordqtares.Enabled = True
        Me.xx_ordqtares.FieldName = "xx_ordqtares"
        Me.xx_ordqtares.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_ordqtares.Name = "xx_ordqtares"
        Me.xx_ordqtares.NTSRepositoryComboBox = Nothing
        Me.xx_ordqtares.NTSRepositoryItemCheck = Nothing
        Me.xx_ordqtares.NTSRepositoryItemMemo = Nothing
        Me.xx_ordqtares.NTSRepositoryItemText = Nothing
        Me.xx_ordqtares.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_ordqtares.OptionsFilter.AllowFilter = False
        Me.xx_ordqtares.Visible = True
        Me.xx_ordqtares.VisibleIndex = 13
        '
        'mo_unmis
        '
        Me.mo_unmis.AppearanceCell.Options.UseBackColor = True
        Me.mo_unmis.AppearanceCell.Options.UseTextOptions = True
        Me.mo_unmis.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_unmis.Caption = "UM"
        Me.mo_unmis.Enabled = True
        Me.mo_unmis.FieldName = "mo_unmis"
        Me.mo_unmis.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_unmis.Name = "mo_unmis"
        Me.mo_unmis.NTSRepositoryComboBox = Nothing
        Me.mo_unmis.NTSRepositoryItemCheck = Nothing
        Me.mo_unmis.NTSRepositoryItemMemo = Nothing
        Me.mo_unmis.NTSRepositoryItemText = Nothing
        Me.mo_unmis.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.mo_unmis.OptionsFilter.AllowFilter = False
        Me.mo_unmis.Visible = True
        Me.mo_unmis.VisibleIndex = 14
        '
        'mo_colli
        '
        Me.mo_colli.AppearanceCell.Options.UseBackColor = True
        Me.mo_colli.AppearanceCell.Options.UseTextOptions = True
        Me.mo_colli.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_colli.Caption = "Colli"
        Me.mo_colli.Enabled = True
        Me.mo_colli.FieldName = "mo_colli"
        Me.mo_colli.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_colli.Name = "mo_colli"
        Me.mo_colli.NTSRepositoryComboBox = Nothing
        Me.mo_colli.NTSRepositoryItemCheck = Nothing
        Me.mo_colli.NTSRepositoryItemMemo = Nothing
        Me.mo_colli.NTSRepositoryItemText = Nothing
        Me.mo_colli.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.mo_colli.OptionsFilter.AllowFilter = False
        Me.mo_colli.Visible = True
        Me.mo_colli.VisibleIndex = 15
        '
        'mo_ump
        '
        Me.mo_ump.AppearanceCell.Options.UseBackColor = True
        Me.mo_ump.AppearanceCell.Options.UseTextOptions = True
        Me.mo_ump.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_ump.Caption = "UMP"
        Me.mo_ump.Enabled = True
        Me.mo_ump.FieldName = "mo_ump"
        Me.mo_ump.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_ump.Name = "mo_ump"
        Me.mo_ump.NTSRepositoryComboBox = Nothing
        Me.mo_ump.NTSRepositoryItemCheck = Nothing
        Me.mo_ump.NTSRepositoryItemMemo = Nothing
        Me.mo_ump.NTSRepositoryItemText = Nothing
        Me.mo_ump.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.mo_ump.OptionsFilter.AllowFilter = False
        Me.mo_ump.Visible = True
        Me.mo_ump.VisibleIndex = 16
        '
        'mo_quant
        '
        Me.mo_quant.AppearanceCell.Options.UseBackColor = True
        Me.mo_quant.AppearanceCell.Options.UseTextOptions = True
        Me.mo_quant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_quant.Caption = "Q.ta"
        Me.mo_quant.Enabled = True
        Me.mo_quant.FieldName = "mo_quant"
        Me.mo_quant.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_quant.Name = "mo_quant"
        Me.mo_quant.NTSRepositoryComboBox = Nothing
        Me.mo_quant.NTSRepositoryItemCheck = Nothing
        Me.mo_quant.NTSRepositoryItemMemo = Nothing
        Me.mo_quant.NTSRepositoryItemText = Nothing
        Me.mo_quant.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.mo_quant.OptionsFilter.AllowFilter = False
        Me.mo_quant.Visible = True
        Me.mo_quant.VisibleIndex = 17
        '
        'xx_ordprznet
        '
        Me.xx_ordprznet.AppearanceCell.Options.UseBackColor = True
        Me.xx_ordprznet.AppearanceCell.Options.UseTextOptions = True
        Me.xx_ordprznet.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_ordprznet.Caption = "Prezzo netto"
        Me.xx_ordprznet.Enabled = True
        Me.xx_ordprznet.FieldName = "xx_ordprznet"
        Me.xx_ordprznet.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_ordprznet.Name = "xx_ordprznet"
        Me.xx_ordprznet.NTSRepositoryComboBox = Nothing
        Me.xx_ordprznet.NTSRepositoryItemCheck = Nothing
        Me.xx_ordprznet.NTSRepositoryItemMemo = Nothing
        Me.xx_ordprznet.NTSRepositoryItemText = Nothing
        Me.xx_ordprznet.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_ordprznet.OptionsFilter.AllowFilter = False
        Me.xx_ordprznet.Visible = True
        Me.xx_ordprznet.VisibleIndex = 18
        '
        'mo_quaeva
        '
        Me.mo_quaeva.AppearanceCell.Options.UseBackColor = True
        Me.mo_quaeva.AppearanceCell.Options.UseTextOptions = True
        Me.mo_quaeva.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_quaeva.Caption = "Q.ta evasa"
        Me.mo_quaeva.Enabled = True
        Me.mo_quaeva.FieldName = "mo_quaeva"
        Me.mo_quaeva.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_quaeva.Name = "mo_quaeva"
        Me.mo_quaeva.NTSRepositoryComboBox = Nothing
        Me.mo_quaeva.NTSRepositoryItemCheck = Nothing
        Me.mo_quaeva.NTSRepositoryItemMemo = Nothing
        Me.mo_quaeva.NTSRepositoryItemText = Nothing
        Me.mo_quaeva.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.mo_quaeva.OptionsFilter.AllowFilter = False
        Me.mo_quaeva.Visible = True

    End Sub

End Class
