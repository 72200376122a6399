Partial Public Class FRMDKKONS
    Inherits FRM__CHIL

    Private Sub InitializeComponentPart11()
        Me.mm_scont3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mm_scont3.OptionsFilter.AllowFilter = False
        Me.mm_scont3.Visible = True
        Me.mm_scont3.VisibleIndex = 24
        '
        'mm_magaz
        '
        Me.mm_magaz.AppearanceCell.Options.UseBackColor = True
        Me.mm_magaz.AppearanceCell.Options.UseTextOptions = True
        Me.mm_magaz.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.mm_magaz.VisibleIndex = 25
        '
        'xx_magmagaz
        '
        Me.xx_magmagaz.AppearanceCell.Options.UseBackColor = True
        Me.xx_magmagaz.AppearanceCell.Options.UseTextOptions = True
        Me.xx_magmagaz.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.xx_magmagaz.VisibleIndex = 26
        '
        'mm_magaz2
        '
        Me.mm_magaz2.AppearanceCell.Options.UseBackColor = True
        Me.mm_magaz2.AppearanceCell.Options.UseTextOptions = True
        Me.mm_magaz2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.mm_magaz2.VisibleIndex = 27
        '
        'mm_causale
        '
        Me.mm_causale.AppearanceCell.Options.UseBackColor = True
        Me.mm_causale.AppearanceCell.Options.UseTextOptions = True
        Me.mm_causale.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.mm_causale.VisibleIndex = 28
        '
        'xx_magcausale
        '
        Me.xx_magcausale.AppearanceCell.Options.UseBackColor = True
        Me.xx_magcausale.AppearanceCell.Options.UseTextOptions = True
        Me.xx_magcausale.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.xx_magcausale.VisibleIndex = 29
        '
        'mm_causale2
        '
        Me.mm_causale2.AppearanceCell.Options.UseBackColor = True
        Me.mm_causale2.AppearanceCell.Options.UseTextOptions = True
        Me.mm_causale2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.mm_causale2.VisibleIndex = 30
        '
        'tm_vistato
        '
        Me.tm_vistato.AppearanceCell.Options.UseBackColor = True
        Me.tm_vistato.AppearanceCell.Options.UseTextOptions = True
        Me.tm_vistato.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        'mm_nprflevas
        '
        Me.mm_nprflevas.AppearanceCell.Options.UseBackColor = True
        Me.mm_nprflevas.AppearanceCell.Options.UseTextOptions = True
        Me.mm_nprflevas.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mm_nprflevas.Caption = "N.P. Evasa"
        Me.mm_nprflevas.Enabled = True
        Me.mm_nprflevas.FieldName = "mm_nprflevas"
        Me.mm_nprflevas.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mm_nprflevas.Name = "mm_nprflevas"
        Me.mm_nprflevas.NTSRepositoryComboBox = Nothing
        Me.mm_nprflevas.NTSRepositoryItemCheck = Nothing
        Me.mm_nprflevas.NTSRepositoryItemMemo = Nothing
        Me.mm_nprflevas.NTSRepositoryItemText = Nothing
        Me.mm_nprflevas.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mm_nprflevas.OptionsFilter.AllowFilter = False
        '
        'tm_flfatt
        '
        Me.tm_flfatt.AppearanceCell.Options.UseBackColor = True
        Me.tm_flfatt.AppearanceCell.Options.UseTextOptions = True
        Me.tm_flfatt.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tm_flfatt.Caption = "Fatturato"
        Me.tm_flfatt.Enabled = True
        Me.tm_flfatt.FieldName = "tm_flfatt"
        Me.tm_flfatt.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tm_flfatt.Name = "tm_flfatt"
        Me.tm_flfatt.NTSRepositoryComboBox = Nothing
        Me.tm_flfatt.NTSRepositoryItemCheck = Nothing
        Me.tm_flfatt.NTSRepositoryItemMemo = Nothing
        Me.tm_flfatt.NTSRepositoryItemText = Nothing
        Me.tm_flfatt.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tm_flfatt.OptionsFilter.AllowFilter = False
        '
        'tm_scorpo
        '
        Me.tm_scorpo.AppearanceCell.Options.UseBackColor = True
        Me.tm_scorpo.AppearanceCell.Options.UseTextOptions = True
        Me.tm_scorpo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tm_scorpo.Caption = "Scorporo"
        Me.tm_scorpo.Enabled = False
        Me.tm_scorpo.FieldName = "tm_scorpo"
        Me.tm_scorpo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tm_scorpo.Name = "tm_scorpo"
        Me.tm_scorpo.NTSRepositoryComboBox = Nothing
        Me.tm_scorpo.NTSRepositoryItemCheck = Nothing
        Me.tm_scorpo.NTSRepositoryItemMemo = Nothing
        Me.tm_scorpo.NTSRepositoryItemText = Nothing
        Me.tm_scorpo.OptionsColumn.AllowEdit = False
        Me.tm_scorpo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tm_scorpo.OptionsColumn.ReadOnly = True
        Me.tm_scorpo.OptionsFilter.AllowFilter = False
        '
        'tm_valuta
        '
        Me.tm_valuta.AppearanceCell.Options.UseBackColor = True
        Me.tm_valuta.AppearanceCell.Options.UseTextOptions = True
        Me.tm_valuta.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tm_valuta.Caption = "Valuta"
        Me.tm_valuta.Enabled = False
        Me.tm_valuta.FieldName = "tm_valuta"
        Me.tm_valuta.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tm_valuta.Name = "tm_valuta"
        Me.tm_valuta.NTSRepositoryComboBox = Nothing
        Me.tm_valuta.NTSRepositoryItemCheck = Nothing
        Me.tm_valuta.NTSRepositoryItemMemo = Nothing
        Me.tm_valuta.NTSRepositoryItemText = Nothing
        Me.tm_valuta.OptionsColumn.AllowEdit = False
        Me.tm_valuta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tm_valuta.OptionsColumn.ReadOnly = True
        Me.tm_valuta.OptionsFilter.AllowFilter = False
        '
        'pnMagazTop
        '
        Me.pnMagazTop.AllowDrop = True
        Me.pnMagazTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnMagazTop.Appearance.Options.UseBackColor = True
        Me.pnMagazTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnMagazTop.Controls.Add(Me.cmdMagFiltroCorr)
        Me.pnMagazTop.Controls.Add(Me.lbMagPosiz)
        Me.pnMagazTop.Controls.Add(Me.cmdMagSucc)
        Me.pnMagazTop.Controls.Add(Me.cmdMagPrec)
        Me.pnMagazTop.Controls.Add(Me.cmdMagSelez)
        Me.pnMagazTop.Controls.Add(Me.lbMagaz)
        Me.pnMagazTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnMagazTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnMagazTop.Location = New System.Drawing.Point(0, 0)
        Me.pnMagazTop.Name = "pnMagazTop"
        Me.pnMagazTop.NTSActiveTrasparency = True
        Me.pnMagazTop.Size = New System.Drawing.Size(783, 35)
        Me.pnMagazTop.TabIndex = 0
        Me.pnMagazTop.Text = "NtsPanel1"
        '
        'cmdMagFiltroCorr
        '
        Me.cmdMagFiltroCorr.ImagePath = ""
        Me.cmdMagFiltroCorr.ImageText = ""
        Me.cmdMagFiltroCorr.Location = New System.Drawing.Point(9, 6)
        Me.cmdMagFiltroCorr.Name = "cmdMagFiltroCorr"
        Me.cmdMagFiltroCorr.NTSContextMenu = Nothing
        Me.cmdMagFiltroCorr.Size = New System.Drawing.Size(63, 23)
        Me.cmdMagFiltroCorr.TabIndex = 49
        Me.cmdMagFiltroCorr.Text = "Filtro corr."
        '
        'lbMagPosiz
        '
        Me.lbMagPosiz.BackColor = System.Drawing.Color.Transparent
        Me.lbMagPosiz.Location = New System.Drawing.Point(148, 11)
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
        Me.cmdMagSucc.ImagePath = ""
        Me.cmdMagSucc.ImageText = ""
        Me.cmdMagSucc.Location = New System.Drawing.Point(184, 6)
        Me.cmdMagSucc.Name = "cmdMagSucc"
        Me.cmdMagSucc.NTSContextMenu = Nothing
        Me.cmdMagSucc.Size = New System.Drawing.Size(69, 23)
        Me.cmdMagSucc.TabIndex = 37
        Me.cmdMagSucc.Text = "Successivo"
        '
        'cmdMagPrec
        '
        Me.cmdMagPrec.ImagePath = ""
        Me.cmdMagPrec.ImageText = ""
        Me.cmdMagPrec.Location = New System.Drawing.Point(78, 6)
        Me.cmdMagPrec.Name = "cmdMagPrec"
        Me.cmdMagPrec.NTSContextMenu = Nothing
        Me.cmdMagPrec.Size = New System.Drawing.Size(71, 23)
        Me.cmdMagPrec.TabIndex = 36
        Me.cmdMagPrec.Text = "Precedente"
        '
        'cmdMagSelez
        '
        Me.cmdMagSelez.ImagePath = ""
        Me.cmdMagSelez.ImageText = ""
        Me.cmdMagSelez.Location = New System.Drawing.Point(259, 6)
        Me.cmdMagSelez.Name = "cmdMagSelez"
        Me.cmdMagSelez.NTSContextMenu = Nothing
        Me.cmdMagSelez.Size = New System.Drawing.Size(113, 23)
        Me.cmdMagSelez.TabIndex = 35
        Me.cmdMagSelez.Text = "Seleziona"
        '
        'lbMagaz
        '
        Me.lbMagaz.AutoSize = True
        Me.lbMagaz.BackColor = System.Drawing.Color.Transparent
        Me.lbMagaz.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMagaz.Location = New System.Drawing.Point(9, 8)
        Me.lbMagaz.Name = "lbMagaz"
        Me.lbMagaz.NTSDbField = ""
        Me.lbMagaz.Size = New System.Drawing.Size(177, 16)
        Me.lbMagaz.TabIndex = 48
        Me.lbMagaz.Text = "DOCUMENTI DI MAGAZZINO"
        Me.lbMagaz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbMagaz.Tooltip = ""
        Me.lbMagaz.UseMnemonic = False
        Me.lbMagaz.Visible = False
        '
        'NtsTabPage7
        '
        Me.NtsTabPage7.AllowDrop = True
        Me.NtsTabPage7.Controls.Add(Me.pnDati7)
        Me.NtsTabPage7.Enable = True
        Me.NtsTabPage7.Name = "NtsTabPage7"
        Me.NtsTabPage7.Size = New System.Drawing.Size(783, 233)
        Me.NtsTabPage7.Text = "Dati - &7"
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
        Me.pnDati7.Size = New System.Drawing.Size(783, 233)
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
        Me.pnScadenze.Size = New System.Drawing.Size(783, 233)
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
        Me.pnScadBottom.Size = New System.Drawing.Size(783, 198)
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
        Me.grScad.Size = New System.Drawing.Size(783, 198)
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
        Me.sc_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.xx_scadconto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.sc_datsca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.sc_importo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.sc_tippaga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.sc_codpaga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.xx_codpaga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.xx_codpaga.OptionsFilter.AllowFilter = False
        Me.xx_codpaga.Visible = True
        Me.xx_codpaga.VisibleIndex = 6
        '
        'sc_annpar
        '
        Me.sc_annpar.AppearanceCell.Options.UseBackColor = True
        Me.sc_annpar.AppearanceCell.Options.UseTextOptions = True
        Me.sc_annpar.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.sc_annpar.Caption = "P. anno"
        Me.sc_annpar.Enabled = True
        Me.sc_annpar.FieldName = "sc_annpar"
        Me.sc_annpar.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sc_annpar.Name = "sc_annpar"
        Me.sc_annpar.NTSRepositoryComboBox = Nothing
        Me.sc_annpar.NTSRepositoryItemCheck = Nothing
        Me.sc_annpar.NTSRepositoryItemMemo = Nothing
        Me.sc_annpar.NTSRepositoryItemText = Nothing
        Me.sc_annpar.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sc_annpar.OptionsFilter.AllowFilter = False
        Me.sc_annpar.Visible = True
        Me.sc_annpar.VisibleIndex = 7
        '
        'sc_alfpar
        '
        Me.sc_alfpar.AppearanceCell.Options.UseBackColor = True
        Me.sc_alfpar.AppearanceCell.Options.UseTextOptions = True
        Me.sc_alfpar.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.sc_alfpar.Caption = "P. serie"
        Me.sc_alfpar.Enabled = True
        Me.sc_alfpar.FieldName = "sc_alfpar"
        Me.sc_alfpar.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sc_alfpar.Name = "sc_alfpar"
        Me.sc_alfpar.NTSRepositoryComboBox = Nothing
        Me.sc_alfpar.NTSRepositoryItemCheck = Nothing
        Me.sc_alfpar.NTSRepositoryItemMemo = Nothing
        Me.sc_alfpar.NTSRepositoryItemText = Nothing
        Me.sc_alfpar.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sc_alfpar.OptionsFilter.AllowFilter = False
        Me.sc_alfpar.Visible = True
        Me.sc_alfpar.VisibleIndex = 8
        '
        'sc_numpar
        '
        Me.sc_numpar.AppearanceCell.Options.UseBackColor = True
        Me.sc_numpar.AppearanceCell.Options.UseTextOptions = True
        Me.sc_numpar.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.sc_numpar.Caption = "P. num."
        Me.sc_numpar.Enabled = True
        Me.sc_numpar.FieldName = "sc_numpar"
        Me.sc_numpar.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sc_numpar.Name = "sc_numpar"
        Me.sc_numpar.NTSRepositoryComboBox = Nothing
        Me.sc_numpar.NTSRepositoryItemCheck = Nothing
        Me.sc_numpar.NTSRepositoryItemMemo = Nothing
        Me.sc_numpar.NTSRepositoryItemText = Nothing
        Me.sc_numpar.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sc_numpar.OptionsFilter.AllowFilter = False
        Me.sc_numpar.Visible = True
        Me.sc_numpar.VisibleIndex = 9
        '
        'sc_numrata
        '
        Me.sc_numrata.AppearanceCell.Options.UseBackColor = True
        Me.sc_numrata.AppearanceCell.Options.UseTextOptions = True
        Me.sc_numrata.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.sc_numrata.Caption = "Rata"
        Me.sc_numrata.Enabled = True
        Me.sc_numrata.FieldName = "sc_numrata"
        Me.sc_numrata.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sc_numrata.Name = "sc_numrata"
        Me.sc_numrata.NTSRepositoryComboBox = Nothing
        Me.sc_numrata.NTSRepositoryItemCheck = Nothing
        Me.sc_numrata.NTSRepositoryItemMemo = Nothing
        Me.sc_numrata.NTSRepositoryItemText = Nothing
        Me.sc_numrata.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sc_numrata.OptionsFilter.AllowFilter = False
        Me.sc_numrata.Visible = True
        Me.sc_numrata.VisibleIndex = 10
        '
        'sc_insolu
        '
        Me.sc_insolu.AppearanceCell.Options.UseBackColor = True
        Me.sc_insolu.AppearanceCell.Options.UseTextOptions = True
        Me.sc_insolu.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.sc_insolu.Caption = "Insoluto"
        Me.sc_insolu.Enabled = True
        Me.sc_insolu.FieldName = "sc_insolu"
        Me.sc_insolu.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sc_insolu.Name = "sc_insolu"
        Me.sc_insolu.NTSRepositoryComboBox = Nothing
        Me.sc_insolu.NTSRepositoryItemCheck = Nothing
        Me.sc_insolu.NTSRepositoryItemMemo = Nothing
        Me.sc_insolu.NTSRepositoryItemText = Nothing
        Me.sc_insolu.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sc_insolu.OptionsFilter.AllowFilter = False
        Me.sc_insolu.Visible = True
        Me.sc_insolu.VisibleIndex = 11
        '
        'sc_abi
        '
        Me.sc_abi.AppearanceCell.Options.UseBackColor = True
        Me.sc_abi.AppearanceCell.Options.UseTextOptions = True
        Me.sc_abi.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.sc_abi.Caption = "ABI"
        Me.sc_abi.Enabled = True
        Me.sc_abi.FieldName = "sc_abi"
        Me.sc_abi.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sc_abi.Name = "sc_abi"
        Me.sc_abi.NTSRepositoryComboBox = Nothing
        Me.sc_abi.NTSRepositoryItemCheck = Nothing
        Me.sc_abi.NTSRepositoryItemMemo = Nothing
        Me.sc_abi.NTSRepositoryItemText = Nothing
        Me.sc_abi.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sc_abi.OptionsFilter.AllowFilter = False
        Me.sc_abi.Visible = True
        Me.sc_abi.VisibleIndex = 12
        '
        'sc_cab
        '
        Me.sc_cab.AppearanceCell.Options.UseBackColor = True
        Me.sc_cab.AppearanceCell.Options.UseTextOptions = True
        Me.sc_cab.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.sc_cab.Caption = "CAB"
        Me.sc_cab.Enabled = True
        Me.sc_cab.FieldName = "sc_cab"
        Me.sc_cab.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sc_cab.Name = "sc_cab"
        Me.sc_cab.NTSRepositoryComboBox = Nothing
        Me.sc_cab.NTSRepositoryItemCheck = Nothing
        Me.sc_cab.NTSRepositoryItemMemo = Nothing
        Me.sc_cab.NTSRepositoryItemText = Nothing
        Me.sc_cab.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sc_cab.OptionsFilter.AllowFilter = False
        Me.sc_cab.Visible = True
        Me.sc_cab.VisibleIndex = 13
        '
        'sc_banc1
        '
        Me.sc_banc1.AppearanceCell.Options.UseBackColor = True
        Me.sc_banc1.AppearanceCell.Options.UseTextOptions = True
        Me.sc_banc1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.sc_banc1.Caption = "Banca"
        Me.sc_banc1.Enabled = True
        Me.sc_banc1.FieldName = "sc_banc1"
        Me.sc_banc1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.sc_banc1.Name = "sc_banc1"
        Me.sc_banc1.NTSRepositoryComboBox = Nothing
        Me.sc_banc1.NTSRepositoryItemCheck = Nothing
        Me.sc_banc1.NTSRepositoryItemMemo = Nothing
        Me.sc_banc1.NTSRepositoryItemText = Nothing
        Me.sc_banc1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.sc_banc1.OptionsFilter.AllowFilter = False
        Me.sc_banc1.Visible = True
        Me.sc_banc1.VisibleIndex = 14
        '
        'sc_banc2
        '
        Me.sc_banc2.AppearanceCell.Options.UseBackColor = True
        Me.sc_banc2.AppearanceCell.Options.UseTextOptions = True
    End Sub

End Class
