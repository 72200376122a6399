Partial Class FRMDKKONS
    Inherits SytaVan.FRM__CHIL
    Private Sub InitializeComponentPart9()
        Me.otd_note.NTSRepositoryItemMemo = Nothing
        Me.otd_note.NTSRepositoryItemText = Nothing
        Me.otd_note.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.otd_note.OptionsFilter.AllowFilter = False
        Me.otd_note.Visible = True
        Me.otd_note.VisibleIndex = 33
        Me.oxx_agente.AppearanceCell.Options.UseBackColor = True
        Me.oxx_agente.AppearanceCell.Options.UseTextOptions = True
        Me.oxx_agente.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.oxx_agente.Caption = "Descr. agente"
        Me.oxx_agente.Enabled = True
        Me.oxx_agente.FieldName = "oxx_agente"
        Me.oxx_agente.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.oxx_agente.Name = "oxx_agente"
        Me.oxx_agente.NTSRepositoryComboBox = Nothing
        Me.oxx_agente.NTSRepositoryItemCheck = Nothing
        Me.oxx_agente.NTSRepositoryItemMemo = Nothing
        Me.oxx_agente.NTSRepositoryItemText = Nothing
        Me.oxx_agente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.oxx_agente.OptionsFilter.AllowFilter = False
        Me.oxx_agente.Visible = True
        Me.oxx_agente.VisibleIndex = 34
        '
        'pnOfferteTop
        '
        Me.pnOfferteTop.AllowDrop = True
        Me.pnOfferteTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnOfferteTop.Appearance.Options.UseBackColor = True
        Me.pnOfferteTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnOfferteTop.Controls.Add(Me.cmdOffFiltroCorr)
        Me.pnOfferteTop.Controls.Add(Me.lbOfferte)
        Me.pnOfferteTop.Controls.Add(Me.lbOffPosiz)
        Me.pnOfferteTop.Controls.Add(Me.cmdOffSucc)
        Me.pnOfferteTop.Controls.Add(Me.cmdOffPrec)
        Me.pnOfferteTop.Controls.Add(Me.cmdOffSelez)
        Me.pnOfferteTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnOfferteTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnOfferteTop.Location = New System.Drawing.Point(0, 0)
        Me.pnOfferteTop.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnOfferteTop.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnOfferteTop.Name = "pnOfferteTop"
        Me.pnOfferteTop.NTSActiveTrasparency = True
        Me.pnOfferteTop.Size = New System.Drawing.Size(783, 35)
        Me.pnOfferteTop.TabIndex = 0
        Me.pnOfferteTop.Text = "NtsPanel1"
        '
        'cmdOffFiltroCorr
        '
        Me.cmdOffFiltroCorr.ImagePath = ""
        Me.cmdOffFiltroCorr.ImageText = ""
        Me.cmdOffFiltroCorr.Location = New System.Drawing.Point(9, 6)
        Me.cmdOffFiltroCorr.Name = "cmdOffFiltroCorr"
        Me.cmdOffFiltroCorr.NTSContextMenu = Nothing
        Me.cmdOffFiltroCorr.Size = New System.Drawing.Size(63, 23)
        Me.cmdOffFiltroCorr.TabIndex = 49
        Me.cmdOffFiltroCorr.Text = "Filtro corr."
        '
        'lbOfferte
        '
        Me.lbOfferte.AutoSize = True
        Me.lbOfferte.BackColor = System.Drawing.Color.Transparent
        Me.lbOfferte.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOfferte.Location = New System.Drawing.Point(9, 8)
        Me.lbOfferte.Name = "lbOfferte"
        Me.lbOfferte.NTSDbField = ""
        Me.lbOfferte.Size = New System.Drawing.Size(59, 16)
        Me.lbOfferte.TabIndex = 48
        Me.lbOfferte.Text = "OFFERTE"
        Me.lbOfferte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbOfferte.Tooltip = ""
        Me.lbOfferte.UseMnemonic = False
        Me.lbOfferte.Visible = False
        '
        'lbOffPosiz
        '
        Me.lbOffPosiz.BackColor = System.Drawing.Color.Transparent
        Me.lbOffPosiz.Location = New System.Drawing.Point(148, 11)
        Me.lbOffPosiz.Name = "lbOffPosiz"
        Me.lbOffPosiz.NTSDbField = ""
        Me.lbOffPosiz.Size = New System.Drawing.Size(37, 13)
        Me.lbOffPosiz.TabIndex = 47
        Me.lbOffPosiz.Text = "0/0"
        Me.lbOffPosiz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbOffPosiz.Tooltip = ""
        Me.lbOffPosiz.UseMnemonic = False
        '
        'cmdOffSucc
        '
        Me.cmdOffSucc.ImagePath = ""
        Me.cmdOffSucc.ImageText = ""
        Me.cmdOffSucc.Location = New System.Drawing.Point(184, 6)
        Me.cmdOffSucc.Name = "cmdOffSucc"
        Me.cmdOffSucc.NTSContextMenu = Nothing
        Me.cmdOffSucc.Size = New System.Drawing.Size(69, 23)
        Me.cmdOffSucc.TabIndex = 37
        Me.cmdOffSucc.Text = "Successivo"
        '
        'cmdOffPrec
        '
        Me.cmdOffPrec.ImagePath = ""
        Me.cmdOffPrec.ImageText = ""
        Me.cmdOffPrec.Location = New System.Drawing.Point(78, 6)
        Me.cmdOffPrec.Name = "cmdOffPrec"
        Me.cmdOffPrec.NTSContextMenu = Nothing
        Me.cmdOffPrec.Size = New System.Drawing.Size(71, 23)
        Me.cmdOffPrec.TabIndex = 36
        Me.cmdOffPrec.Text = "Precedente"
        '
        'cmdOffSelez
        '
        Me.cmdOffSelez.ImagePath = ""
        Me.cmdOffSelez.ImageText = ""
        Me.cmdOffSelez.Location = New System.Drawing.Point(259, 6)
        Me.cmdOffSelez.Name = "cmdOffSelez"
        Me.cmdOffSelez.NTSContextMenu = Nothing
        Me.cmdOffSelez.Size = New System.Drawing.Size(113, 23)
        Me.cmdOffSelez.TabIndex = 35
        Me.cmdOffSelez.Text = "Seleziona"
        '
        'NtsTabPage9
        '
        Me.NtsTabPage9.AllowDrop = True
        Me.NtsTabPage9.Controls.Add(Me.pnDati9)
        Me.NtsTabPage9.Enable = True
        Me.NtsTabPage9.Name = "NtsTabPage9"
        Me.NtsTabPage9.Size = New System.Drawing.Size(783, 233)
        Me.NtsTabPage9.Text = "Dati - &9"
        '
        'pnDati9
        '
        Me.pnDati9.AllowDrop = True
        Me.pnDati9.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnDati9.Appearance.Options.UseBackColor = True
        Me.pnDati9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnDati9.Controls.Add(Me.pnSconti)
        Me.pnDati9.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnDati9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDati9.Location = New System.Drawing.Point(0, 0)
        Me.pnDati9.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnDati9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnDati9.Name = "pnDati9"
        Me.pnDati9.NTSActiveTrasparency = True
        Me.pnDati9.Size = New System.Drawing.Size(783, 233)
        Me.pnDati9.TabIndex = 0
        Me.pnDati9.Text = "NtsPanel4"
        '
        'pnSconti
        '
        Me.pnSconti.AllowDrop = True
        Me.pnSconti.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnSconti.Appearance.Options.UseBackColor = True
        Me.pnSconti.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnSconti.Controls.Add(Me.pnScoBottom)
        Me.pnSconti.Controls.Add(Me.pnScoTop)
        Me.pnSconti.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnSconti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnSconti.Location = New System.Drawing.Point(0, 0)
        Me.pnSconti.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnSconti.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnSconti.Name = "pnSconti"
        Me.pnSconti.NTSActiveTrasparency = True
        Me.pnSconti.Size = New System.Drawing.Size(783, 233)
        Me.pnSconti.TabIndex = 7
        Me.pnSconti.Text = "Sconti"
        '
        'pnScoBottom
        '
        Me.pnScoBottom.AllowDrop = True
        Me.pnScoBottom.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnScoBottom.Appearance.Options.UseBackColor = True
        Me.pnScoBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnScoBottom.Controls.Add(Me.grSco)
        Me.pnScoBottom.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnScoBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnScoBottom.Location = New System.Drawing.Point(0, 35)
        Me.pnScoBottom.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnScoBottom.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnScoBottom.Name = "pnScoBottom"
        Me.pnScoBottom.NTSActiveTrasparency = True
        Me.pnScoBottom.Size = New System.Drawing.Size(783, 198)
        Me.pnScoBottom.TabIndex = 1
        Me.pnScoBottom.Text = "NtsPanel2"
        '
        'grSco
        '
        Me.grSco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grSco.EmbeddedNavigator.Name = ""
        Me.grSco.Location = New System.Drawing.Point(0, 0)
        Me.grSco.MainView = Me.grvSco
        Me.grSco.Name = "grSco"
        Me.grSco.Size = New System.Drawing.Size(783, 198)
        Me.grSco.TabIndex = 1
        Me.grSco.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvSco})
        '
        'grvSco
        '
        Me.grvSco.ActiveFilterEnabled = False
        Me.grvSco.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.so_conto, Me.xx_sconconto, Me.so_clscan, Me.xx_sconcscl, Me.so_clscar, Me.xx_sconcsar, Me.so_codart, Me.so_fase, Me.xx_sconcodart, Me.xx_scondesfase, Me.so_scont1, Me.so_scont2, Me.so_scont3, Me.so_daquant, Me.so_aquant, Me.so_datagg, Me.so_datscad, Me.so_codtpro, Me.xx_scontpro, Me.so_scont4, Me.so_scont5, Me.so_scont6, Me.so_coddest, Me.xx_sconcoddest})
        Me.grvSco.Enabled = True
        Me.grvSco.GridControl = Me.grSco
        Me.grvSco.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvSco.MinRowHeight = 14
        Me.grvSco.Name = "grvSco"
        Me.grvSco.NTSAllowDelete = True
        Me.grvSco.NTSAllowInsert = True
        Me.grvSco.NTSAllowUpdate = True
        Me.grvSco.NTSMenuContext = Nothing
        Me.grvSco.OptionsCustomization.AllowRowSizing = True
        Me.grvSco.OptionsFilter.AllowFilterEditor = False
        Me.grvSco.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvSco.OptionsNavigation.UseTabKey = False
        Me.grvSco.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvSco.OptionsView.ColumnAutoWidth = False
        Me.grvSco.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvSco.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvSco.OptionsView.ShowGroupPanel = False
        Me.grvSco.RowHeight = 14
        '
        'so_conto
        '
        Me.so_conto.AppearanceCell.Options.UseBackColor = True
        Me.so_conto.AppearanceCell.Options.UseTextOptions = True
        Me.so_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.so_conto.Caption = "Conto"
        Me.so_conto.Enabled = True
        Me.so_conto.FieldName = "so_conto"
        Me.so_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.so_conto.Name = "so_conto"
        Me.so_conto.NTSRepositoryComboBox = Nothing
        Me.so_conto.NTSRepositoryItemCheck = Nothing
        Me.so_conto.NTSRepositoryItemMemo = Nothing
        Me.so_conto.NTSRepositoryItemText = Nothing
        Me.so_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.so_conto.OptionsFilter.AllowFilter = False
        Me.so_conto.Visible = True
        Me.so_conto.VisibleIndex = 0
        '
        'xx_sconconto
        '
        Me.xx_sconconto.AppearanceCell.Options.UseBackColor = True
        Me.xx_sconconto.AppearanceCell.Options.UseTextOptions = True
        Me.xx_sconconto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_sconconto.Caption = "Descr. conto"
        Me.xx_sconconto.Enabled = True
        Me.xx_sconconto.FieldName = "xx_sconconto"
        Me.xx_sconconto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_sconconto.Name = "xx_sconconto"
        Me.xx_sconconto.NTSRepositoryComboBox = Nothing
        Me.xx_sconconto.NTSRepositoryItemCheck = Nothing
        Me.xx_sconconto.NTSRepositoryItemMemo = Nothing
        Me.xx_sconconto.NTSRepositoryItemText = Nothing
        Me.xx_sconconto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_sconconto.OptionsFilter.AllowFilter = False
        Me.xx_sconconto.Visible = True
        Me.xx_sconconto.VisibleIndex = 1
        '
        'so_clscan
        '
        Me.so_clscan.AppearanceCell.Options.UseBackColor = True
        Me.so_clscan.AppearanceCell.Options.UseTextOptions = True
        Me.so_clscan.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.so_clscan.Caption = "Cl. sc. cli/forn"
        Me.so_clscan.Enabled = True
        Me.so_clscan.FieldName = "so_clscan"
        Me.so_clscan.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.so_clscan.Name = "so_clscan"
        Me.so_clscan.NTSRepositoryComboBox = Nothing
        Me.so_clscan.NTSRepositoryItemCheck = Nothing
        Me.so_clscan.NTSRepositoryItemMemo = Nothing
        Me.so_clscan.NTSRepositoryItemText = Nothing
        Me.so_clscan.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.so_clscan.OptionsFilter.AllowFilter = False
        Me.so_clscan.Visible = True
        Me.so_clscan.VisibleIndex = 2
        '
        'xx_sconcscl
        '
        Me.xx_sconcscl.AppearanceCell.Options.UseBackColor = True
        Me.xx_sconcscl.AppearanceCell.Options.UseTextOptions = True
        Me.xx_sconcscl.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_sconcscl.Caption = "Desc. cl. sc. cli/forn"
        Me.xx_sconcscl.Enabled = True
        Me.xx_sconcscl.FieldName = "xx_sconcscl"
        Me.xx_sconcscl.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_sconcscl.Name = "xx_sconcscl"
        Me.xx_sconcscl.NTSRepositoryComboBox = Nothing
        Me.xx_sconcscl.NTSRepositoryItemCheck = Nothing
        Me.xx_sconcscl.NTSRepositoryItemMemo = Nothing
        Me.xx_sconcscl.NTSRepositoryItemText = Nothing
        Me.xx_sconcscl.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_sconcscl.OptionsFilter.AllowFilter = False
        Me.xx_sconcscl.Visible = True
        Me.xx_sconcscl.VisibleIndex = 3
        '
        'so_clscar
        '
        Me.so_clscar.AppearanceCell.Options.UseBackColor = True
        Me.so_clscar.AppearanceCell.Options.UseTextOptions = True
        Me.so_clscar.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.so_clscar.Caption = "Cl. sc. art."
        Me.so_clscar.Enabled = True
        Me.so_clscar.FieldName = "so_clscar"
        Me.so_clscar.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.so_clscar.Name = "so_clscar"
        Me.so_clscar.NTSRepositoryComboBox = Nothing
        Me.so_clscar.NTSRepositoryItemCheck = Nothing
        Me.so_clscar.NTSRepositoryItemMemo = Nothing
        Me.so_clscar.NTSRepositoryItemText = Nothing
        Me.so_clscar.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.so_clscar.OptionsFilter.AllowFilter = False
        Me.so_clscar.Visible = True
        Me.so_clscar.VisibleIndex = 4
        '
        'xx_sconcsar
        '
        Me.xx_sconcsar.AppearanceCell.Options.UseBackColor = True
        Me.xx_sconcsar.AppearanceCell.Options.UseTextOptions = True
        Me.xx_sconcsar.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_sconcsar.Caption = "Desc. cl. sc. art."
        Me.xx_sconcsar.Enabled = True
        Me.xx_sconcsar.FieldName = "xx_sconcsar"
        Me.xx_sconcsar.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_sconcsar.Name = "xx_sconcsar"
        Me.xx_sconcsar.NTSRepositoryComboBox = Nothing
        Me.xx_sconcsar.NTSRepositoryItemCheck = Nothing
        Me.xx_sconcsar.NTSRepositoryItemMemo = Nothing
        Me.xx_sconcsar.NTSRepositoryItemText = Nothing
        Me.xx_sconcsar.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_sconcsar.OptionsFilter.AllowFilter = False
        Me.xx_sconcsar.Visible = True
        Me.xx_sconcsar.VisibleIndex = 5
        '
        'so_codart
        '
        Me.so_codart.AppearanceCell.Options.UseBackColor = True
        Me.so_codart.AppearanceCell.Options.UseTextOptions = True
        Me.so_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.so_codart.Caption = "Articolo"
        Me.so_codart.Enabled = True
        Me.so_codart.FieldName = "so_codart"
        Me.so_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.so_codart.Name = "so_codart"
        Me.so_codart.NTSRepositoryComboBox = Nothing
        Me.so_codart.NTSRepositoryItemCheck = Nothing
        Me.so_codart.NTSRepositoryItemMemo = Nothing
        Me.so_codart.NTSRepositoryItemText = Nothing
        Me.so_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.so_codart.OptionsFilter.AllowFilter = False
        Me.so_codart.Visible = True
        Me.so_codart.VisibleIndex = 6
        '
        'so_fase
        '
        Me.so_fase.AppearanceCell.Options.UseBackColor = True
        Me.so_fase.AppearanceCell.Options.UseTextOptions = True
        Me.so_fase.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.so_fase.Caption = "Fase art."
        Me.so_fase.Enabled = True
        Me.so_fase.FieldName = "so_fase"
        Me.so_fase.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.so_fase.Name = "so_fase"
        Me.so_fase.NTSRepositoryComboBox = Nothing
        Me.so_fase.NTSRepositoryItemCheck = Nothing
        Me.so_fase.NTSRepositoryItemMemo = Nothing
        Me.so_fase.NTSRepositoryItemText = Nothing
        Me.so_fase.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.so_fase.OptionsFilter.AllowFilter = False
        Me.so_fase.Visible = True
        Me.so_fase.VisibleIndex = 7
        '
        'xx_sconcodart
        '
        Me.xx_sconcodart.AppearanceCell.Options.UseBackColor = True
        Me.xx_sconcodart.AppearanceCell.Options.UseTextOptions = True
        Me.xx_sconcodart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_sconcodart.Caption = "Descr. articolo"
        Me.xx_sconcodart.Enabled = True
        Me.xx_sconcodart.FieldName = "xx_sconcodart"
        Me.xx_sconcodart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_sconcodart.Name = "xx_sconcodart"
        Me.xx_sconcodart.NTSRepositoryComboBox = Nothing
        Me.xx_sconcodart.NTSRepositoryItemCheck = Nothing
        Me.xx_sconcodart.NTSRepositoryItemMemo = Nothing
        Me.xx_sconcodart.NTSRepositoryItemText = Nothing
        Me.xx_sconcodart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_sconcodart.OptionsFilter.AllowFilter = False
        Me.xx_sconcodart.Visible = True
        Me.xx_sconcodart.VisibleIndex = 8
        '
        'xx_scondesfase
        '
        Me.xx_scondesfase.AppearanceCell.Options.UseBackColor = True
        Me.xx_scondesfase.AppearanceCell.Options.UseTextOptions = True
        Me.xx_scondesfase.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_scondesfase.Caption = "Descr. fase"
        Me.xx_scondesfase.Enabled = True
        Me.xx_scondesfase.FieldName = "xx_scondesfase"
        Me.xx_scondesfase.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_scondesfase.Name = "xx_scondesfase"
        Me.xx_scondesfase.NTSRepositoryComboBox = Nothing
        Me.xx_scondesfase.NTSRepositoryItemCheck = Nothing
        Me.xx_scondesfase.NTSRepositoryItemMemo = Nothing
        Me.xx_scondesfase.NTSRepositoryItemText = Nothing
        Me.xx_scondesfase.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_scondesfase.OptionsFilter.AllowFilter = False
        Me.xx_scondesfase.Visible = True
        Me.xx_scondesfase.VisibleIndex = 9
        '
        'so_scont1
        '
        Me.so_scont1.AppearanceCell.Options.UseBackColor = True
        Me.so_scont1.AppearanceCell.Options.UseTextOptions = True
        Me.so_scont1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.so_scont1.Caption = "Sconto 1"
        Me.so_scont1.Enabled = True
        Me.so_scont1.FieldName = "so_scont1"
        Me.so_scont1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.so_scont1.Name = "so_scont1"
        Me.so_scont1.NTSRepositoryComboBox = Nothing
        Me.so_scont1.NTSRepositoryItemCheck = Nothing
        Me.so_scont1.NTSRepositoryItemMemo = Nothing
        Me.so_scont1.NTSRepositoryItemText = Nothing
        Me.so_scont1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.so_scont1.OptionsFilter.AllowFilter = False
        Me.so_scont1.Visible = True
        Me.so_scont1.VisibleIndex = 10
        '
        'so_scont2
        '
        Me.so_scont2.AppearanceCell.Options.UseBackColor = True
        Me.so_scont2.AppearanceCell.Options.UseTextOptions = True
        Me.so_scont2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.so_scont2.Caption = "Sconto 2"
        Me.so_scont2.Enabled = True
        Me.so_scont2.FieldName = "so_scont2"
        Me.so_scont2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.so_scont2.Name = "so_scont2"
        Me.so_scont2.NTSRepositoryComboBox = Nothing
        Me.so_scont2.NTSRepositoryItemCheck = Nothing
        Me.so_scont2.NTSRepositoryItemMemo = Nothing
        Me.so_scont2.NTSRepositoryItemText = Nothing
        Me.so_scont2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.so_scont2.OptionsFilter.AllowFilter = False
        Me.so_scont2.Visible = True
        Me.so_scont2.VisibleIndex = 11
        '
        'so_scont3
        '
        Me.so_scont3.AppearanceCell.Options.UseBackColor = True
        Me.so_scont3.AppearanceCell.Options.UseTextOptions = True
        Me.so_scont3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.so_scont3.Caption = "Sconto 3"
        Me.so_scont3.Enabled = True
        Me.so_scont3.FieldName = "so_scont3"
        Me.so_scont3.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.so_scont3.Name = "so_scont3"
        Me.so_scont3.NTSRepositoryComboBox = Nothing
        Me.so_scont3.NTSRepositoryItemCheck = Nothing
        Me.so_scont3.NTSRepositoryItemMemo = Nothing
        Me.so_scont3.NTSRepositoryItemText = Nothing
        Me.so_scont3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.so_scont3.OptionsFilter.AllowFilter = False
        Me.so_scont3.Visible = True
        Me.so_scont3.VisibleIndex = 12
        '
        'so_daquant
        '
        Me.so_daquant.AppearanceCell.Options.UseBackColor = True
        Me.so_daquant.AppearanceCell.Options.UseTextOptions = True
        Me.so_daquant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.so_daquant.Caption = "Da Q.ta"
        Me.so_daquant.Enabled = True
        Me.so_daquant.FieldName = "so_daquant"
        Me.so_daquant.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.so_daquant.Name = "so_daquant"
        Me.so_daquant.NTSRepositoryComboBox = Nothing
        Me.so_daquant.NTSRepositoryItemCheck = Nothing
        Me.so_daquant.NTSRepositoryItemMemo = Nothing
        Me.so_daquant.NTSRepositoryItemText = Nothing
        Me.so_daquant.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.so_daquant.OptionsFilter.AllowFilter = False
        Me.so_daquant.Visible = True
        Me.so_daquant.VisibleIndex = 13
        '
        'so_aquant
        '
        Me.so_aquant.AppearanceCell.Options.UseBackColor = True
        Me.so_aquant.AppearanceCell.Options.UseTextOptions = True
        Me.so_aquant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.so_aquant.Caption = "A Q.ta"
        Me.so_aquant.Enabled = True
        Me.so_aquant.FieldName = "so_aquant"
        Me.so_aquant.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.so_aquant.Name = "so_aquant"
        Me.so_aquant.NTSRepositoryComboBox = Nothing
        Me.so_aquant.NTSRepositoryItemCheck = Nothing
        Me.so_aquant.NTSRepositoryItemMemo = Nothing
        Me.so_aquant.NTSRepositoryItemText = Nothing
        Me.so_aquant.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.so_aquant.OptionsFilter.AllowFilter = False
        Me.so_aquant.Visible = True
        Me.so_aquant.VisibleIndex = 14
        '
        'so_datagg
        '
        Me.so_datagg.AppearanceCell.Options.UseBackColor = True
        Me.so_datagg.AppearanceCell.Options.UseTextOptions = True
        Me.so_datagg.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.so_datagg.Caption = "Da data"
        Me.so_datagg.Enabled = True
        Me.so_datagg.FieldName = "so_datagg"
        Me.so_datagg.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.so_datagg.Name = "so_datagg"
        Me.so_datagg.NTSRepositoryComboBox = Nothing
        Me.so_datagg.NTSRepositoryItemCheck = Nothing
        Me.so_datagg.NTSRepositoryItemMemo = Nothing
        Me.so_datagg.NTSRepositoryItemText = Nothing
        Me.so_datagg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.so_datagg.OptionsFilter.AllowFilter = False
        Me.so_datagg.Visible = True
        Me.so_datagg.VisibleIndex = 15
        '
        'so_datscad
        '
        Me.so_datscad.AppearanceCell.Options.UseBackColor = True
        Me.so_datscad.AppearanceCell.Options.UseTextOptions = True
        Me.so_datscad.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.so_datscad.Caption = "A data"
        Me.so_datscad.Enabled = True
        Me.so_datscad.FieldName = "so_datscad"
        Me.so_datscad.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.so_datscad.Name = "so_datscad"
        Me.so_datscad.NTSRepositoryComboBox = Nothing
        Me.so_datscad.NTSRepositoryItemCheck = Nothing
        Me.so_datscad.NTSRepositoryItemMemo = Nothing
        Me.so_datscad.NTSRepositoryItemText = Nothing
        Me.so_datscad.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.so_datscad.OptionsFilter.AllowFilter = False
        Me.so_datscad.Visible = True
        Me.so_datscad.VisibleIndex = 16
        '
        'so_codtpro
        '
        Me.so_codtpro.AppearanceCell.Options.UseBackColor = True
        Me.so_codtpro.AppearanceCell.Options.UseTextOptions = True
        Me.so_codtpro.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.so_codtpro.Caption = "Promo"
        Me.so_codtpro.Enabled = True
        Me.so_codtpro.FieldName = "so_codtpro"
        Me.so_codtpro.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.so_codtpro.Name = "so_codtpro"
        Me.so_codtpro.NTSRepositoryComboBox = Nothing
        Me.so_codtpro.NTSRepositoryItemCheck = Nothing
        Me.so_codtpro.NTSRepositoryItemMemo = Nothing
        Me.so_codtpro.NTSRepositoryItemText = Nothing
        Me.so_codtpro.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.so_codtpro.OptionsFilter.AllowFilter = False
        Me.so_codtpro.Visible = True
        Me.so_codtpro.VisibleIndex = 17
        '
        'xx_scontpro
        '
        Me.xx_scontpro.AppearanceCell.Options.UseBackColor = True
        Me.xx_scontpro.AppearanceCell.Options.UseTextOptions = True
        Me.xx_scontpro.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_scontpro.Caption = "Descr. promo"
        Me.xx_scontpro.Enabled = True
        Me.xx_scontpro.FieldName = "xx_scontpro"
        Me.xx_scontpro.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_scontpro.Name = "xx_scontpro"
        Me.xx_scontpro.NTSRepositoryComboBox = Nothing
        Me.xx_scontpro.NTSRepositoryItemCheck = Nothing
        Me.xx_scontpro.NTSRepositoryItemMemo = Nothing
        Me.xx_scontpro.NTSRepositoryItemText = Nothing
        Me.xx_scontpro.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_scontpro.OptionsFilter.AllowFilter = False
        Me.xx_scontpro.Visible = True
        Me.xx_scontpro.VisibleIndex = 18
        '
        'so_scont4
        '
        Me.so_scont4.AppearanceCell.Options.UseBackColor = True
        Me.so_scont4.AppearanceCell.Options.UseTextOptions = True
        Me.so_scont4.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.so_scont4.Caption = "Sconto 4"
        Me.so_scont4.Enabled = True
        Me.so_scont4.FieldName = "so_scont4"
        Me.so_scont4.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.so_scont4.Name = "so_scont4"
        Me.so_scont4.NTSRepositoryComboBox = Nothing
        Me.so_scont4.NTSRepositoryItemCheck = Nothing
        Me.so_scont4.NTSRepositoryItemMemo = Nothing
        Me.so_scont4.NTSRepositoryItemText = Nothing
        Me.so_scont4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.so_scont4.OptionsFilter.AllowFilter = False
        Me.so_scont4.Visible = True
        Me.so_scont4.VisibleIndex = 19
        '
        'so_scont5
        '
        Me.so_scont5.AppearanceCell.Options.UseBackColor = True
        Me.so_scont5.AppearanceCell.Options.UseTextOptions = True
        Me.so_scont5.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.so_scont5.Caption = "Sconto 5"
        Me.so_scont5.Enabled = True
        Me.so_scont5.FieldName = "so_scont5"
        Me.so_scont5.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.so_scont5.Name = "so_scont5"
        Me.so_scont5.NTSRepositoryComboBox = Nothing
        Me.so_scont5.NTSRepositoryItemCheck = Nothing
        Me.so_scont5.NTSRepositoryItemMemo = Nothing
        Me.so_scont5.NTSRepositoryItemText = Nothing
        Me.so_scont5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.so_scont5.OptionsFilter.AllowFilter = False
        Me.so_scont5.Visible = True
        Me.so_scont5.VisibleIndex = 20
        '
        'so_scont6
        '
        Me.so_scont6.AppearanceCell.Options.UseBackColor = True
        Me.so_scont6.AppearanceCell.Options.UseTextOptions = True
        Me.so_scont6.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.so_scont6.Caption = "Sconto 6"
        Me.so_scont6.Enabled = True
        Me.so_scont6.FieldName = "so_scont6"
        Me.so_scont6.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.so_scont6.Name = "so_scont6"
        Me.so_scont6.NTSRepositoryComboBox = Nothing
        Me.so_scont6.NTSRepositoryItemCheck = Nothing
        Me.so_scont6.NTSRepositoryItemMemo = Nothing
        Me.so_scont6.NTSRepositoryItemText = Nothing
        Me.so_scont6.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.so_scont6.OptionsFilter.AllowFilter = False
        Me.so_scont6.Visible = True
        Me.so_scont6.VisibleIndex = 21
        '
        'so_coddest
        '
        Me.so_coddest.AppearanceCell.Options.UseBackColor = True
        Me.so_coddest.AppearanceCell.Options.UseTextOptions = True
        Me.so_coddest.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.so_coddest.Caption = "Destinaz."
        Me.so_coddest.CustomizationCaption = "so_coddest"
        Me.so_coddest.Enabled = True
        Me.so_coddest.FieldName = "so_coddest"
        Me.so_coddest.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.so_coddest.Name = "so_coddest"
        Me.so_coddest.NTSRepositoryComboBox = Nothing
        Me.so_coddest.NTSRepositoryItemCheck = Nothing
        Me.so_coddest.NTSRepositoryItemMemo = Nothing
        Me.so_coddest.NTSRepositoryItemText = Nothing
        Me.so_coddest.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.so_coddest.OptionsFilter.AllowFilter = False
        Me.so_coddest.Visible = True
        Me.so_coddest.VisibleIndex = 22
        '
        'xx_sconcoddest
        '
        Me.xx_sconcoddest.AppearanceCell.Options.UseBackColor = True
        Me.xx_sconcoddest.AppearanceCell.Options.UseTextOptions = True
        Me.xx_sconcoddest.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_sconcoddest.Caption = "Descr. destinaz."
        Me.xx_sconcoddest.Enabled = True
        Me.xx_sconcoddest.FieldName = "xx_sconcoddest"
        Me.xx_sconcoddest.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_sconcoddest.Name = "xx_sconcoddest"
        Me.xx_sconcoddest.NTSRepositoryComboBox = Nothing
        Me.xx_sconcoddest.NTSRepositoryItemCheck = Nothing
        Me.xx_sconcoddest.NTSRepositoryItemMemo = Nothing
        Me.xx_sconcoddest.NTSRepositoryItemText = Nothing
        Me.xx_sconcoddest.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_sconcoddest.OptionsFilter.AllowFilter = False
        Me.xx_sconcoddest.Visible = True
        Me.xx_sconcoddest.VisibleIndex = 23
        '
        'pnScoTop
        '
        Me.pnScoTop.AllowDrop = True
        Me.pnScoTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnScoTop.Appearance.Options.UseBackColor = True
        Me.pnScoTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnScoTop.Controls.Add(Me.cmdScoFiltroCorr)
        Me.pnScoTop.Controls.Add(Me.lbSconti)
        Me.pnScoTop.Controls.Add(Me.lbScoPosiz)
        Me.pnScoTop.Controls.Add(Me.cmdScoSucc)
        Me.pnScoTop.Controls.Add(Me.cmdScoPrec)
    End Sub

End Class
