Partial Public Class FRMDKKONS_F
    Inherits FRM__CHIL

#Region " Windows Form Designer generated code "

    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMDKKONS_F))
        '
        'lc_daquant
        '
        Me.lc_daquant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.lc_aquant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.lc_datagg.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.lc_datscad.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.lc_codtpro.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.xx_listtpro.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.lc_netto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        'pnListTop
        '
        Me.pnListTop.AllowDrop = True
        Me.pnListTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnListTop.Appearance.Options.UseBackColor = True
        Me.pnListTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnListTop.Controls.Add(Me.cmdRicarica6)
        Me.pnListTop.Controls.Add(Me.cmdListFiltroCorr)
        Me.pnListTop.Controls.Add(Me.lbListPosiz)
        Me.pnListTop.Controls.Add(Me.cmdListSucc)
        Me.pnListTop.Controls.Add(Me.cmdListPrec)
        Me.pnListTop.Controls.Add(Me.cmdListSelez)
        Me.pnListTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnListTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnListTop.Location = New System.Drawing.Point(0, 0)
        Me.pnListTop.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnListTop.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnListTop.Name = "pnListTop"
        Me.pnListTop.NTSActiveTrasparency = True
        Me.pnListTop.Size = New System.Drawing.Size(783, 35)
        Me.pnListTop.TabIndex = 0
        Me.pnListTop.Text = "NtsPanel1"
        '
        'cmdRicarica6
        '
        Me.cmdRicarica6.Image = CType(resources.GetObject("cmdRicarica6.Image"), System.Drawing.Image)
        Me.cmdRicarica6.ImageText = ""
        Me.cmdRicarica6.Location = New System.Drawing.Point(377, 6)
        Me.cmdRicarica6.Name = "cmdRicarica6"
        Me.cmdRicarica6.Size = New System.Drawing.Size(28, 23)
        Me.cmdRicarica6.TabIndex = 53
        Me.cmdRicarica6.ToolTip = "Ricarica griglia"
        '
        'cmdListFiltroCorr
        '
        Me.cmdListFiltroCorr.ImageText = ""
        Me.cmdListFiltroCorr.Location = New System.Drawing.Point(8, 6)
        Me.cmdListFiltroCorr.Name = "cmdListFiltroCorr"
        Me.cmdListFiltroCorr.Size = New System.Drawing.Size(63, 23)
        Me.cmdListFiltroCorr.TabIndex = 49
        Me.cmdListFiltroCorr.Text = "Filtro corr."
        '
        'lbListPosiz
        '
        Me.lbListPosiz.BackColor = System.Drawing.Color.Transparent
        Me.lbListPosiz.Location = New System.Drawing.Point(147, 11)
        Me.lbListPosiz.Name = "lbListPosiz"
        Me.lbListPosiz.NTSDbField = ""
        Me.lbListPosiz.Size = New System.Drawing.Size(37, 13)
        Me.lbListPosiz.TabIndex = 47
        Me.lbListPosiz.Text = "0/0"
        Me.lbListPosiz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbListPosiz.Tooltip = ""
        Me.lbListPosiz.UseMnemonic = False
        '
        'cmdListSucc
        '
        Me.cmdListSucc.ImageText = ""
        Me.cmdListSucc.Location = New System.Drawing.Point(183, 6)
        Me.cmdListSucc.Name = "cmdListSucc"
        Me.cmdListSucc.Size = New System.Drawing.Size(69, 23)
        Me.cmdListSucc.TabIndex = 37
        Me.cmdListSucc.Text = "Successivo"
        '
        'cmdListPrec
        '
        Me.cmdListPrec.ImageText = ""
        Me.cmdListPrec.Location = New System.Drawing.Point(77, 6)
        Me.cmdListPrec.Name = "cmdListPrec"
        Me.cmdListPrec.Size = New System.Drawing.Size(71, 23)
        Me.cmdListPrec.TabIndex = 36
        Me.cmdListPrec.Text = "Precedente"
        '
        'cmdListSelez
        '
        Me.cmdListSelez.ImageText = ""
        Me.cmdListSelez.Location = New System.Drawing.Point(258, 6)
        Me.cmdListSelez.Name = "cmdListSelez"
        Me.cmdListSelez.Size = New System.Drawing.Size(113, 23)
        Me.cmdListSelez.TabIndex = 35
        Me.cmdListSelez.Text = "Seleziona"
        '
        'NtsTabPage7
        '
        Me.NtsTabPage7.AllowDrop = True
        Me.NtsTabPage7.Controls.Add(Me.pnDati9)
        Me.NtsTabPage7.Enable = True
        Me.NtsTabPage7.Name = "NtsTabPage7"
        Me.NtsTabPage7.Size = New System.Drawing.Size(783, 340)
        Me.NtsTabPage7.Text = "Dati - &7"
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
        Me.pnDati9.Size = New System.Drawing.Size(783, 340)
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
        Me.pnSconti.Size = New System.Drawing.Size(783, 340)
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
        Me.pnScoBottom.Size = New System.Drawing.Size(783, 305)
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
        Me.grSco.Size = New System.Drawing.Size(783, 305)
        Me.grSco.TabIndex = 1
        Me.grSco.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvSco})
        '
        'grvSco
        '
        Me.grvSco.ActiveFilterEnabled = False
        Me.grvSco.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.so_conto, Me.xx_sconconto, Me.so_clscan, Me.xx_sconcscl, Me.so_clscar, Me.xx_sconcsar, Me.so_codart, Me.so_fase, Me.xx_sconcodart, Me.xx_scondesfase, Me.so_scont1, Me.so_scont2, Me.so_daquant, Me.so_aquant, Me.so_datagg, Me.so_datscad, Me.so_codtpro, Me.xx_scontpro})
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
        Me.so_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.xx_sconconto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.so_clscan.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.xx_sconcscl.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.so_clscar.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.xx_sconcsar.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.so_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.so_fase.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.xx_sconcodart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.xx_scondesfase.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.so_scont1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.so_scont2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        'so_daquant
        '
        Me.so_daquant.AppearanceCell.Options.UseBackColor = True
        Me.so_daquant.AppearanceCell.Options.UseTextOptions = True
        Me.so_daquant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.so_daquant.VisibleIndex = 12
        '
        'so_aquant
        '
        Me.so_aquant.AppearanceCell.Options.UseBackColor = True
        Me.so_aquant.AppearanceCell.Options.UseTextOptions = True
        Me.so_aquant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.so_aquant.VisibleIndex = 13
        '
        'so_datagg
        '
        Me.so_datagg.AppearanceCell.Options.UseBackColor = True
        Me.so_datagg.AppearanceCell.Options.UseTextOptions = True
        Me.so_datagg.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.so_datagg.VisibleIndex = 14
        '
        'so_datscad
        '
        Me.so_datscad.AppearanceCell.Options.UseBackColor = True
        Me.so_datscad.AppearanceCell.Options.UseTextOptions = True
        Me.so_datscad.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.so_datscad.VisibleIndex = 15
        '
        'so_codtpro
        '
        Me.so_codtpro.AppearanceCell.Options.UseBackColor = True
        Me.so_codtpro.AppearanceCell.Options.UseTextOptions = True
        Me.so_codtpro.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.so_codtpro.VisibleIndex = 16
        '
        'xx_scontpro
        '
        Me.xx_scontpro.AppearanceCell.Options.UseBackColor = True
        Me.xx_scontpro.AppearanceCell.Options.UseTextOptions = True
        Me.xx_scontpro.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_scontpro.Caption = "Descr. promo"
        Me.xx_scontpro.Enabled = True
        Me.xx_scontpro.FieldName = "xx_scontpro"
        Me.xx_scontpro.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_scontpro.Name = "xx_scontpro"
        Me.xx_scontpro.NTSRepositoryComboBox = Nothing
        Me.xx_scontpro.NTSRepositoryItemCheck = Nothing
        Me.xx_scontpro.NTSRepositoryItemMemo = Nothing
    End Sub

#End Region

End Class
