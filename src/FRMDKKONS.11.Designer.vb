Partial Class FRMDKKONS
    Inherits SytaVan.FRM__CHIL

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form
    'Non modificarla mediante l'editor del codice.
    Private Sub InitializeComponentPart12()

        Me.sc_banc2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.sc_banc2.Caption = "Filiale"
        Me.sc_banc2.Enabled = True
        Me.sc_banc2.FieldName = "sc_banc2"
        Me.sc_banc2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sc_banc2.Name = "sc_banc2"
        Me.sc_banc2.NTSRepositoryComboBox = Nothing
        Me.sc_banc2.NTSRepositoryItemCheck = Nothing
        Me.sc_banc2.NTSRepositoryItemMemo = Nothing
        Me.sc_banc2.NTSRepositoryItemText = Nothing
        Me.sc_banc2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sc_banc2.OptionsFilter.AllowFilter = False
        Me.sc_banc2.Visible = True
        Me.sc_banc2.VisibleIndex = 15

        Me.sc_controp.AppearanceCell.Options.UseBackColor = True
        Me.sc_controp.AppearanceCell.Options.UseTextOptions = True
        Me.sc_controp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.sc_controp.Caption = "Controp."
        Me.sc_controp.Enabled = True
        Me.sc_controp.FieldName = "sc_controp"
        Me.sc_controp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sc_controp.Name = "sc_controp"
        Me.sc_controp.NTSRepositoryComboBox = Nothing
        Me.sc_controp.NTSRepositoryItemCheck = Nothing
        Me.sc_controp.NTSRepositoryItemMemo = Nothing
        Me.sc_controp.NTSRepositoryItemText = Nothing
        Me.sc_controp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sc_controp.OptionsFilter.AllowFilter = False
        Me.sc_controp.Visible = True
        Me.sc_controp.VisibleIndex = 16

        Me.xx_scadcontrop.AppearanceCell.Options.UseBackColor = True
        Me.xx_scadcontrop.AppearanceCell.Options.UseTextOptions = True
        Me.xx_scadcontrop.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_scadcontrop.Caption = "Descr. controp."
        Me.xx_scadcontrop.Enabled = True
        Me.xx_scadcontrop.FieldName = "xx_scadcontrop"
        Me.xx_scadcontrop.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_scadcontrop.Name = "xx_scadcontrop"
        Me.xx_scadcontrop.NTSRepositoryComboBox = Nothing
        Me.xx_scadcontrop.NTSRepositoryItemCheck = Nothing
        Me.xx_scadcontrop.NTSRepositoryItemMemo = Nothing
        Me.xx_scadcontrop.NTSRepositoryItemText = Nothing
        Me.xx_scadcontrop.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_scadcontrop.OptionsFilter.AllowFilter = False
        Me.xx_scadcontrop.Visible = True
        Me.xx_scadcontrop.VisibleIndex = 17

        Me.sc_codbanc.AppearanceCell.Options.UseBackColor = True
        Me.sc_codbanc.AppearanceCell.Options.UseTextOptions = True
        Me.sc_codbanc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.sc_codbanc.Caption = "Ns. banca"
        Me.sc_codbanc.Enabled = True
        Me.sc_codbanc.FieldName = "sc_codbanc"
        Me.sc_codbanc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sc_codbanc.Name = "sc_codbanc"
        Me.sc_codbanc.NTSRepositoryComboBox = Nothing
        Me.sc_codbanc.NTSRepositoryItemCheck = Nothing
        Me.sc_codbanc.NTSRepositoryItemMemo = Nothing
        Me.sc_codbanc.NTSRepositoryItemText = Nothing
        Me.sc_codbanc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sc_codbanc.OptionsFilter.AllowFilter = False
        Me.sc_codbanc.Visible = True
        Me.sc_codbanc.VisibleIndex = 18

        Me.xx_codbanc.AppearanceCell.Options.UseBackColor = True
        Me.xx_codbanc.AppearanceCell.Options.UseTextOptions = True
        Me.xx_codbanc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_codbanc.Caption = "Desc. ns. banca"
        Me.xx_codbanc.Enabled = True
        Me.xx_codbanc.FieldName = "xx_codbanc"
        Me.xx_codbanc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_codbanc.Name = "xx_codbanc"
        Me.xx_codbanc.NTSRepositoryComboBox = Nothing
        Me.xx_codbanc.NTSRepositoryItemCheck = Nothing
        Me.xx_codbanc.NTSRepositoryItemMemo = Nothing
        Me.xx_codbanc.NTSRepositoryItemText = Nothing
        Me.xx_codbanc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_codbanc.OptionsFilter.AllowFilter = False
        Me.xx_codbanc.Visible = True
        Me.xx_codbanc.VisibleIndex = 19

        Me.sc_flsaldato.AppearanceCell.Options.UseBackColor = True
        Me.sc_flsaldato.AppearanceCell.Options.UseTextOptions = True
        Me.sc_flsaldato.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.sc_flsaldato.Caption = "Saldato"
        Me.sc_flsaldato.Enabled = True
        Me.sc_flsaldato.FieldName = "sc_flsaldato"
        Me.sc_flsaldato.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sc_flsaldato.Name = "sc_flsaldato"
        Me.sc_flsaldato.NTSRepositoryComboBox = Nothing
        Me.sc_flsaldato.NTSRepositoryItemCheck = Nothing
        Me.sc_flsaldato.NTSRepositoryItemMemo = Nothing
        Me.sc_flsaldato.NTSRepositoryItemText = Nothing
        Me.sc_flsaldato.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sc_flsaldato.OptionsFilter.AllowFilter = False
        Me.sc_flsaldato.Visible = True
        Me.sc_flsaldato.VisibleIndex = 20

        Me.sc_codincdiff.AppearanceCell.Options.UseBackColor = True
        Me.sc_codincdiff.AppearanceCell.Options.UseTextOptions = True
        Me.sc_codincdiff.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.sc_codincdiff.Caption = "Num. abpd"
        Me.sc_codincdiff.Enabled = True
        Me.sc_codincdiff.FieldName = "sc_codincdiff"
        Me.sc_codincdiff.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sc_codincdiff.Name = "sc_codincdiff"
        Me.sc_codincdiff.NTSRepositoryComboBox = Nothing
        Me.sc_codincdiff.NTSRepositoryItemCheck = Nothing
        Me.sc_codincdiff.NTSRepositoryItemMemo = Nothing
        Me.sc_codincdiff.NTSRepositoryItemText = Nothing
        Me.sc_codincdiff.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sc_codincdiff.OptionsFilter.AllowFilter = False
        Me.sc_codincdiff.Visible = True
        Me.sc_codincdiff.VisibleIndex = 21

        Me.sc_dtsaldato.AppearanceCell.Options.UseBackColor = True
        Me.sc_dtsaldato.AppearanceCell.Options.UseTextOptions = True
        Me.sc_dtsaldato.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.sc_dtsaldato.Caption = "Data pag."
        Me.sc_dtsaldato.Enabled = True
        Me.sc_dtsaldato.FieldName = "sc_dtsaldato"
        Me.sc_dtsaldato.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sc_dtsaldato.Name = "sc_dtsaldato"
        Me.sc_dtsaldato.NTSRepositoryComboBox = Nothing
        Me.sc_dtsaldato.NTSRepositoryItemCheck = Nothing
        Me.sc_dtsaldato.NTSRepositoryItemMemo = Nothing
        Me.sc_dtsaldato.NTSRepositoryItemText = Nothing
        Me.sc_dtsaldato.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sc_dtsaldato.OptionsFilter.AllowFilter = False
        Me.sc_dtsaldato.Visible = True
        Me.sc_dtsaldato.VisibleIndex = 22

        '
        'pnScadTop
        '
        Me.pnScadTop.AllowDrop = True
        Me.pnScadTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnScadTop.Appearance.Options.UseBackColor = True
        Me.pnScadTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnScadTop.Controls.Add(Me.ckRbEmesseNoScad)
        Me.pnScadTop.Controls.Add(Me.cmdScadFiltroCorr)
        Me.pnScadTop.Controls.Add(Me.lbScadenze)
        Me.pnScadTop.Controls.Add(Me.lbScadPosiz)
        Me.pnScadTop.Controls.Add(Me.cmdScadSucc)
        Me.pnScadTop.Controls.Add(Me.cmdScadPrec)
        Me.pnScadTop.Controls.Add(Me.cmdScadSelez)
        Me.pnScadTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnScadTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnScadTop.Location = New System.Drawing.Point(0, 0)
        Me.pnScadTop.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnScadTop.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnScadTop.Name = "pnScadTop"
        Me.pnScadTop.NTSActiveTrasparency = True
        Me.pnScadTop.Size = New System.Drawing.Size(783, 35)
        Me.pnScadTop.TabIndex = 0
        Me.pnScadTop.Text = "NtsPanel1"
        '
        'ckRbEmesseNoScad
        '
        Me.ckRbEmesseNoScad.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckRbEmesseNoScad.Location = New System.Drawing.Point(6, 9)
        Me.ckRbEmesseNoScad.Name = "ckRbEmesseNoScad"
        Me.ckRbEmesseNoScad.NTSCheckValue = "S"
        Me.ckRbEmesseNoScad.NTSUnCheckValue = "N"
        Me.ckRbEmesseNoScad.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckRbEmesseNoScad.Properties.Appearance.Options.UseBackColor = True
        Me.ckRbEmesseNoScad.Properties.AutoHeight = False
        Me.ckRbEmesseNoScad.Properties.Caption = "Visualizza RB emesse non scadute"
        Me.ckRbEmesseNoScad.Size = New System.Drawing.Size(191, 19)
        Me.ckRbEmesseNoScad.TabIndex = 74
        '
        'cmdScadFiltroCorr
        '
        Me.cmdScadFiltroCorr.ImagePath = ""
        Me.cmdScadFiltroCorr.ImageText = ""
        Me.cmdScadFiltroCorr.Location = New System.Drawing.Point(216, 6)
        Me.cmdScadFiltroCorr.Name = "cmdScadFiltroCorr"
        Me.cmdScadFiltroCorr.NTSContextMenu = Nothing
        Me.cmdScadFiltroCorr.Size = New System.Drawing.Size(63, 23)
        Me.cmdScadFiltroCorr.TabIndex = 49
        Me.cmdScadFiltroCorr.Text = "Filtro corr."
        '
        'lbScadenze
        '
        Me.lbScadenze.AutoSize = True
        Me.lbScadenze.BackColor = System.Drawing.Color.Transparent
        Me.lbScadenze.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbScadenze.Location = New System.Drawing.Point(9, 8)
        Me.lbScadenze.Name = "lbScadenze"
        Me.lbScadenze.NTSDbField = ""
        Me.lbScadenze.Size = New System.Drawing.Size(72, 16)
        Me.lbScadenze.TabIndex = 48
        Me.lbScadenze.Text = "SCADENZE"
        Me.lbScadenze.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbScadenze.Tooltip = ""
        Me.lbScadenze.UseMnemonic = False
        Me.lbScadenze.Visible = False
        '
        'lbScadPosiz
        '
        Me.lbScadPosiz.BackColor = System.Drawing.Color.Transparent
        Me.lbScadPosiz.Location = New System.Drawing.Point(355, 11)
        Me.lbScadPosiz.Name = "lbScadPosiz"
        Me.lbScadPosiz.NTSDbField = ""
        Me.lbScadPosiz.Size = New System.Drawing.Size(37, 13)
        Me.lbScadPosiz.TabIndex = 47
        Me.lbScadPosiz.Text = "0/0"
        Me.lbScadPosiz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbScadPosiz.Tooltip = ""
        Me.lbScadPosiz.UseMnemonic = False
        '
        'cmdScadSucc
        '
        Me.cmdScadSucc.ImagePath = ""
        Me.cmdScadSucc.ImageText = ""
        Me.cmdScadSucc.Location = New System.Drawing.Point(391, 6)
        Me.cmdScadSucc.Name = "cmdScadSucc"
        Me.cmdScadSucc.NTSContextMenu = Nothing
        Me.cmdScadSucc.Size = New System.Drawing.Size(69, 23)
        Me.cmdScadSucc.TabIndex = 37
        Me.cmdScadSucc.Text = "Successivo"
        '
        'cmdScadPrec
        '
        Me.cmdScadPrec.ImagePath = ""
        Me.cmdScadPrec.ImageText = ""
        Me.cmdScadPrec.Location = New System.Drawing.Point(285, 6)
        Me.cmdScadPrec.Name = "cmdScadPrec"
        Me.cmdScadPrec.NTSContextMenu = Nothing
        Me.cmdScadPrec.Size = New System.Drawing.Size(71, 23)
        Me.cmdScadPrec.TabIndex = 36
        Me.cmdScadPrec.Text = "Precedente"
        '
        'cmdScadSelez
        '
        Me.cmdScadSelez.ImagePath = ""
        Me.cmdScadSelez.ImageText = ""
        Me.cmdScadSelez.Location = New System.Drawing.Point(466, 6)
        Me.cmdScadSelez.Name = "cmdScadSelez"
        Me.cmdScadSelez.NTSContextMenu = Nothing
        Me.cmdScadSelez.Size = New System.Drawing.Size(113, 23)
        Me.cmdScadSelez.TabIndex = 35
        Me.cmdScadSelez.Text = "Seleziona"
        '
        'NtsTabPage8
        '
        Me.NtsTabPage8.AllowDrop = True
        Me.NtsTabPage8.Controls.Add(Me.pnDati8)
        Me.NtsTabPage8.Enable = True
        Me.NtsTabPage8.Name = "NtsTabPage8"
        Me.NtsTabPage8.Size = New System.Drawing.Size(783, 233)
        Me.NtsTabPage8.Text = "Dati - &8"
        '
        'pnDati8
        '
        Me.pnDati8.AllowDrop = True
        Me.pnDati8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnDati8.Appearance.Options.UseBackColor = True
        Me.pnDati8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnDati8.Controls.Add(Me.pnListini)
        Me.pnDati8.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnDati8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDati8.Location = New System.Drawing.Point(0, 0)
        Me.pnDati8.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnDati8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnDati8.Name = "pnDati8"
        Me.pnDati8.NTSActiveTrasparency = True
        Me.pnDati8.Size = New System.Drawing.Size(783, 233)
        Me.pnDati8.TabIndex = 2
        Me.pnDati8.Text = "NtsPanel2"
        '
        'pnListini
        '
        Me.pnListini.AllowDrop = True
        Me.pnListini.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnListini.Appearance.Options.UseBackColor = True
        Me.pnListini.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnListini.Controls.Add(Me.pnListBottom)
        Me.pnListini.Controls.Add(Me.pnListTop)
        Me.pnListini.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnListini.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnListini.Location = New System.Drawing.Point(0, 0)
        Me.pnListini.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnListini.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnListini.Name = "pnListini"
        Me.pnListini.NTSActiveTrasparency = True
        Me.pnListini.Size = New System.Drawing.Size(783, 233)
        Me.pnListini.TabIndex = 6
        Me.pnListini.Text = "Listini"
        '
        'pnListBottom
        '
        Me.pnListBottom.AllowDrop = True
        Me.pnListBottom.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnListBottom.Appearance.Options.UseBackColor = True
        Me.pnListBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnListBottom.Controls.Add(Me.grList)
        Me.pnListBottom.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnListBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnListBottom.Location = New System.Drawing.Point(0, 35)
        Me.pnListBottom.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnListBottom.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnListBottom.Name = "pnListBottom"
        Me.pnListBottom.NTSActiveTrasparency = True
        Me.pnListBottom.Size = New System.Drawing.Size(783, 198)
        Me.pnListBottom.TabIndex = 1
        Me.pnListBottom.Text = "NtsPanel2"
        '
        'grList
        '
        Me.grList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grList.EmbeddedNavigator.Name = ""
        Me.grList.Location = New System.Drawing.Point(0, 0)
        Me.grList.MainView = Me.grvList
        Me.grList.Name = "grList"
        Me.grList.Size = New System.Drawing.Size(783, 198)
        Me.grList.TabIndex = 1
        Me.grList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvList})
        '
        'grvList
        '
        Me.grvList.ActiveFilterEnabled = False
        Me.grvList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.lc_conto, Me.xx_listconto, Me.lc_listino, Me.lc_codart, Me.lc_fase, Me.xx_listcodart, Me.xx_listdesfase, Me.lc_prezzo, Me.lc_daquant, Me.lc_aquant, Me.lc_datagg, Me.lc_datscad, Me.lc_codtpro, Me.xx_listtpro, Me.lc_netto, Me.lc_coddest, Me.xx_coddest})
        Me.grvList.Enabled = True
        Me.grvList.GridControl = Me.grList
        Me.grvList.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvList.MinRowHeight = 14
        Me.grvList.Name = "grvList"
        Me.grvList.NTSAllowDelete = True
        Me.grvList.NTSAllowInsert = True
        Me.grvList.NTSAllowUpdate = True
        Me.grvList.NTSMenuContext = Nothing
        Me.grvList.OptionsCustomization.AllowRowSizing = True
        Me.grvList.OptionsFilter.AllowFilterEditor = False
        Me.grvList.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvList.OptionsNavigation.UseTabKey = False
        Me.grvList.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvList.OptionsView.ColumnAutoWidth = False
        Me.grvList.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvList.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvList.OptionsView.ShowGroupPanel = False
        Me.grvList.RowHeight = 14
        '
        'lc_conto
        '
        Me.lc_conto.AppearanceCell.Options.UseBackColor = True
        Me.lc_conto.AppearanceCell.Options.UseTextOptions = True
        Me.lc_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lc_conto.Caption = "Conto"
        Me.lc_conto.Enabled = True
        Me.lc_conto.FieldName = "lc_conto"
        Me.lc_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.lc_conto.Name = "lc_conto"
        Me.lc_conto.NTSRepositoryComboBox = Nothing
        Me.lc_conto.NTSRepositoryItemCheck = Nothing
        Me.lc_conto.NTSRepositoryItemMemo = Nothing
        Me.lc_conto.NTSRepositoryItemText = Nothing
        Me.lc_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.lc_conto.OptionsFilter.AllowFilter = False
        Me.lc_conto.Visible = True
        Me.lc_conto.VisibleIndex = 0
        '
        'xx_listconto
        '
        Me.xx_listconto.AppearanceCell.Options.UseBackColor = True
        Me.xx_listconto.AppearanceCell.Options.UseTextOptions = True
        Me.xx_listconto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_listconto.Caption = "Descr. conto"
        Me.xx_listconto.Enabled = True
        Me.xx_listconto.FieldName = "xx_listconto"
        Me.xx_listconto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_listconto.Name = "xx_listconto"
        Me.xx_listconto.NTSRepositoryComboBox = Nothing
        Me.xx_listconto.NTSRepositoryItemCheck = Nothing
        Me.xx_listconto.NTSRepositoryItemMemo = Nothing
        Me.xx_listconto.NTSRepositoryItemText = Nothing
        Me.xx_listconto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_listconto.OptionsFilter.AllowFilter = False
        Me.xx_listconto.Visible = True
        Me.xx_listconto.VisibleIndex = 1
        '
        'lc_listino
        '
        Me.lc_listino.AppearanceCell.Options.UseBackColor = True
        Me.lc_listino.AppearanceCell.Options.UseTextOptions = True
        Me.lc_listino.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lc_listino.Caption = "Listino"
        Me.lc_listino.Enabled = True
        Me.lc_listino.FieldName = "lc_listino"
        Me.lc_listino.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.lc_listino.Name = "lc_listino"
        Me.lc_listino.NTSRepositoryComboBox = Nothing
        Me.lc_listino.NTSRepositoryItemCheck = Nothing
        Me.lc_listino.NTSRepositoryItemMemo = Nothing
        Me.lc_listino.NTSRepositoryItemText = Nothing
        Me.lc_listino.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.lc_listino.OptionsFilter.AllowFilter = False
        Me.lc_listino.Visible = True
        Me.lc_listino.VisibleIndex = 2
        '
        'lc_codart
        '
        Me.lc_codart.AppearanceCell.Options.UseBackColor = True
        Me.lc_codart.AppearanceCell.Options.UseTextOptions = True
        Me.lc_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lc_codart.Caption = "Articolo"
        Me.lc_codart.Enabled = True
        Me.lc_codart.FieldName = "lc_codart"
        Me.lc_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.lc_codart.Name = "lc_codart"
        Me.lc_codart.NTSRepositoryComboBox = Nothing
        Me.lc_codart.NTSRepositoryItemCheck = Nothing
        Me.lc_codart.NTSRepositoryItemMemo = Nothing
        Me.lc_codart.NTSRepositoryItemText = Nothing
        Me.lc_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.lc_codart.OptionsFilter.AllowFilter = False
        Me.lc_codart.Visible = True
        Me.lc_codart.VisibleIndex = 3
        '
        'lc_fase
        '
        Me.lc_fase.AppearanceCell.Options.UseBackColor = True
        Me.lc_fase.AppearanceCell.Options.UseTextOptions = True
        Me.lc_fase.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lc_fase.Caption = "Fase art."
        Me.lc_fase.Enabled = True
        Me.lc_fase.FieldName = "lc_fase"
        Me.lc_fase.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.lc_fase.Name = "lc_fase"
        Me.lc_fase.NTSRepositoryComboBox = Nothing
        Me.lc_fase.NTSRepositoryItemCheck = Nothing
        Me.lc_fase.NTSRepositoryItemMemo = Nothing
        Me.lc_fase.NTSRepositoryItemText = Nothing
        Me.lc_fase.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.lc_fase.OptionsFilter.AllowFilter = False
        Me.lc_fase.Visible = True
        Me.lc_fase.VisibleIndex = 4
        '
        'xx_listcodart
        '
        Me.xx_listcodart.AppearanceCell.Options.UseBackColor = True
        Me.xx_listcodart.AppearanceCell.Options.UseTextOptions = True
        Me.xx_listcodart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_listcodart.Caption = "Descr. articolo"
        Me.xx_listcodart.Enabled = True
        Me.xx_listcodart.FieldName = "xx_listcodart"
        Me.xx_listcodart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_listcodart.Name = "xx_listcodart"
        Me.xx_listcodart.NTSRepositoryComboBox = Nothing
        Me.xx_listcodart.NTSRepositoryItemCheck = Nothing
        Me.xx_listcodart.NTSRepositoryItemMemo = Nothing
        Me.xx_listcodart.NTSRepositoryItemText = Nothing
        Me.xx_listcodart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_listcodart.OptionsFilter.AllowFilter = False
        Me.xx_listcodart.Visible = True
        Me.xx_listcodart.VisibleIndex = 5
        '
        'xx_listdesfase
        '
        Me.xx_listdesfase.AppearanceCell.Options.UseBackColor = True
        Me.xx_listdesfase.AppearanceCell.Options.UseTextOptions = True
        Me.xx_listdesfase.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_listdesfase.Caption = "Descr. fase"
        Me.xx_listdesfase.Enabled = True
        Me.xx_listdesfase.FieldName = "xx_listdesfase"
        Me.xx_listdesfase.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_listdesfase.Name = "xx_listdesfase"
        Me.xx_listdesfase.NTSRepositoryComboBox = Nothing
        Me.xx_listdesfase.NTSRepositoryItemCheck = Nothing
        Me.xx_listdesfase.NTSRepositoryItemMemo = Nothing
        Me.xx_listdesfase.NTSRepositoryItemText = Nothing
        Me.xx_listdesfase.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_listdesfase.OptionsFilter.AllowFilter = False
        Me.xx_listdesfase.Visible = True
        Me.xx_listdesfase.VisibleIndex = 6
        '
        'lc_prezzo
        '
        Me.lc_prezzo.AppearanceCell.Options.UseBackColor = True
        Me.lc_prezzo.AppearanceCell.Options.UseTextOptions = True
        Me.lc_prezzo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lc_prezzo.Caption = "Prezzo"
        Me.lc_prezzo.Enabled = True
        Me.lc_prezzo.FieldName = "lc_prezzo"
        Me.lc_prezzo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.lc_prezzo.Name = "lc_prezzo"
        Me.lc_prezzo.NTSRepositoryComboBox = Nothing
        Me.lc_prezzo.NTSRepositoryItemCheck = Nothing
        Me.lc_prezzo.NTSRepositoryItemMemo = Nothing
        Me.lc_prezzo.NTSRepositoryItemText = Nothing
        Me.lc_prezzo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.lc_prezzo.OptionsFilter.AllowFilter = False
        Me.lc_prezzo.Visible = True
        Me.lc_prezzo.VisibleIndex = 7
        '
        'lc_daquant
        '
        Me.lc_daquant.AppearanceCell.Options.UseBackColor = True
        Me.lc_daquant.AppearanceCell.Options.UseTextOptions = True
        Me.lc_daquant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lc_daquant.Caption = "Da Q.ta"
        Me.lc_daquant.Enabled = True
        Me.lc_daquant.FieldName = "lc_daquant"
        Me.lc_daquant.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.lc_daquant.Name = "lc_daquant"
        Me.lc_daquant.NTSRepositoryComboBox = Nothing
        Me.lc_daquant.NTSRepositoryItemCheck = Nothing
        Me.lc_daquant.NTSRepositoryItemMemo = Nothing
        Me.lc_daquant.NTSRepositoryItemText = Nothing
        Me.lc_daquant.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.lc_daquant.OptionsFilter.AllowFilter = False
        Me.lc_daquant.Visible = True
        Me.lc_daquant.VisibleIndex = 8
        '
        'lc_aquant
        '
        Me.lc_aquant.AppearanceCell.Options.UseBackColor = True
        Me.lc_aquant.AppearanceCell.Options.UseTextOptions = True
        Me.lc_aquant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lc_aquant.Caption = "A Q.ta"
        Me.lc_aquant.Enabled = True
        Me.lc_aquant.FieldName = "lc_aquant"
        Me.lc_aquant.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.lc_aquant.Name = "lc_aquant"
        Me.lc_aquant.NTSRepositoryComboBox = Nothing
        Me.lc_aquant.NTSRepositoryItemCheck = Nothing
        Me.lc_aquant.NTSRepositoryItemMemo = Nothing
        Me.lc_aquant.NTSRepositoryItemText = Nothing
        Me.lc_aquant.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.lc_aquant.OptionsFilter.AllowFilter = False
        Me.lc_aquant.Visible = True
        Me.lc_aquant.VisibleIndex = 9
        '
        'lc_datagg
        '
        Me.lc_datagg.AppearanceCell.Options.UseBackColor = True
        Me.lc_datagg.AppearanceCell.Options.UseTextOptions = True
        Me.lc_datagg.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lc_datagg.Caption = "Da data"
        Me.lc_datagg.Enabled = True
        Me.lc_datagg.FieldName = "lc_datagg"
        Me.lc_datagg.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.lc_datagg.Name = "lc_datagg"
        Me.lc_datagg.NTSRepositoryComboBox = Nothing
        Me.lc_datagg.NTSRepositoryItemCheck = Nothing
        Me.lc_datagg.NTSRepositoryItemMemo = Nothing
        Me.lc_datagg.NTSRepositoryItemText = Nothing
        Me.lc_datagg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.lc_datagg.OptionsFilter.AllowFilter = False
        Me.lc_datagg.Visible = True
        Me.lc_datagg.VisibleIndex = 10
        '
        'lc_datscad
        '
        Me.lc_datscad.AppearanceCell.Options.UseBackColor = True
        Me.lc_datscad.AppearanceCell.Options.UseTextOptions = True
        Me.lc_datscad.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lc_datscad.Caption = "A data"
        Me.lc_datscad.Enabled = True
        Me.lc_datscad.FieldName = "lc_datscad"
        Me.lc_datscad.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.lc_datscad.Name = "lc_datscad"
        Me.lc_datscad.NTSRepositoryComboBox = Nothing
        Me.lc_datscad.NTSRepositoryItemCheck = Nothing
        Me.lc_datscad.NTSRepositoryItemMemo = Nothing
        Me.lc_datscad.NTSRepositoryItemText = Nothing
        Me.lc_datscad.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.lc_datscad.OptionsFilter.AllowFilter = False
        Me.lc_datscad.Visible = True
        Me.lc_datscad.VisibleIndex = 11
        '
        'lc_codtpro
        '
        Me.lc_codtpro.AppearanceCell.Options.UseBackColor = True
        Me.lc_codtpro.AppearanceCell.Options.UseTextOptions = True
        Me.lc_codtpro.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lc_codtpro.Caption = "Promo"
        Me.lc_codtpro.Enabled = True
        Me.lc_codtpro.FieldName = "lc_codtpro"
        Me.lc_codtpro.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.lc_codtpro.Name = "lc_codtpro"
        Me.lc_codtpro.NTSRepositoryComboBox = Nothing
        Me.lc_codtpro.NTSRepositoryItemCheck = Nothing
        Me.lc_codtpro.NTSRepositoryItemMemo = Nothing
        Me.lc_codtpro.NTSRepositoryItemText = Nothing
        Me.lc_codtpro.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.lc_codtpro.OptionsFilter.AllowFilter = False
        Me.lc_codtpro.Visible = True
        Me.lc_codtpro.VisibleIndex = 12
        '
        'xx_listtpro
        '
        Me.xx_listtpro.AppearanceCell.Options.UseBackColor = True
        Me.xx_listtpro.AppearanceCell.Options.UseTextOptions = True
        Me.xx_listtpro.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_listtpro.Caption = "Descr. promo"
        Me.xx_listtpro.Enabled = True
        Me.xx_listtpro.FieldName = "xx_listtpro"
        Me.xx_listtpro.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_listtpro.Name = "xx_listtpro"
        Me.xx_listtpro.NTSRepositoryComboBox = Nothing
        Me.xx_listtpro.NTSRepositoryItemCheck = Nothing
        Me.xx_listtpro.NTSRepositoryItemMemo = Nothing
        Me.xx_listtpro.NTSRepositoryItemText = Nothing
        Me.xx_listtpro.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_listtpro.OptionsFilter.AllowFilter = False
        Me.xx_listtpro.Visible = True
        Me.xx_listtpro.VisibleIndex = 13
        '
        'lc_netto
        '
        Me.lc_netto.AppearanceCell.Options.UseBackColor = True
        Me.lc_netto.AppearanceCell.Options.UseTextOptions = True
        Me.lc_netto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lc_netto.Caption = "Prz. netto"
        Me.lc_netto.Enabled = True
        Me.lc_netto.FieldName = "lc_netto"
        Me.lc_netto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.lc_netto.Name = "lc_netto"
        Me.lc_netto.NTSRepositoryComboBox = Nothing
        Me.lc_netto.NTSRepositoryItemCheck = Nothing
        Me.lc_netto.NTSRepositoryItemMemo = Nothing
        Me.lc_netto.NTSRepositoryItemText = Nothing
        Me.lc_netto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.lc_netto.OptionsFilter.AllowFilter = False
        Me.lc_netto.Visible = True
        Me.lc_netto.VisibleIndex = 14
        '
        'lc_coddest
        '
        Me.lc_coddest.AppearanceCell.Options.UseBackColor = True
        Me.lc_coddest.AppearanceCell.Options.UseTextOptions = True
        Me.lc_coddest.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lc_coddest.Caption = "Destinaz. diversa"
        Me.lc_coddest.Enabled = True
        Me.lc_coddest.FieldName = "lc_coddest"
        Me.lc_coddest.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.lc_coddest.Name = "lc_coddest"
        Me.lc_coddest.NTSRepositoryComboBox = Nothing
        Me.lc_coddest.NTSRepositoryItemCheck = Nothing
        Me.lc_coddest.NTSRepositoryItemMemo = Nothing
        Me.lc_coddest.NTSRepositoryItemText = Nothing
        Me.lc_coddest.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.lc_coddest.OptionsFilter.AllowFilter = False
        Me.lc_coddest.Visible = True
        Me.lc_coddest.VisibleIndex = 15
        '
        'xx_coddest
        '
        Me.xx_coddest.AppearanceCell.Options.UseBackColor = True
        Me.xx_coddest.AppearanceCell.Options.UseTextOptions = True
        Me.xx_coddest.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_coddest.Caption = "Descr. destinazione"
        Me.xx_coddest.Enabled = True
        Me.xx_coddest.FieldName = "xx_coddest"
        Me.xx_coddest.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_coddest.Name = "xx_coddest"
        Me.xx_coddest.NTSRepositoryComboBox = Nothing
        Me.xx_coddest.NTSRepositoryItemCheck = Nothing
        Me.xx_coddest.NTSRepositoryItemMemo = Nothing
        Me.xx_coddest.NTSRepositoryItemText = Nothing
        Me.xx_coddest.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_coddest.OptionsFilter.AllowFilter = False
        Me.xx_coddest.Visible = True
        Me.xx_coddest.VisibleIndex = 16
        '
        'pnListTop
        '
        Me.pnListTop.AllowDrop = True
        Me.pnListTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnListTop.Appearance.Options.UseBackColor = True
        Me.pnListTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    End Sub

End Class
