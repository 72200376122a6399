Partial Class FRMDKKONS_F
    Inherits SytaVan.FRM__CHIL

    'NOTA: la procedura che segue è richiesta da Win Form Designer
    'Può essere modificata in Win Form Designer. 
    'Non modificarla nell'editor del codice.
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMDKKONS_F))
        '
        'grvConto
        '
        Me.grvConto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.an_conto, Me.an_descr1, Me.an_descr2, Me.an_citta, Me.an_agente, Me.xx_agente, Me.an_zona, Me.xx_zona, Me.an_prov, Me.an_telef, Me.an_faxtlx, Me.an_email, Me.an_note2})
        Me.grvConto.Enabled = True
        Me.grvConto.GridControl = Me.grConto
        Me.grvConto.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Me.grvConto.MinRowHeight = 14
        Me.grvConto.Name = "grvConto"
        Me.grvConto.NTSAllowDelete = True
        Me.grvConto.NTSAllowInsert = True
        Me.grvConto.NTSAllowUpdate = True
        Me.grvConto.NTSMenuContext = Nothing
        Me.grvConto.OptionsCustomization.AllowRowSizing = True
        Me.grvConto.OptionsFilter.AllowFilterEditor = False
        Me.grvConto.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvConto.OptionsNavigation.UseTabKey = False
        Me.grvConto.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvConto.OptionsView.ColumnAutoWidth = False
        Me.grvConto.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvConto.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvConto.OptionsView.ShowGroupPanel = False
        Me.grvConto.RowHeight = 14
        '
        'an_conto
        '
        Me.an_conto.AppearanceCell.Options.UseBackColor = True
        Me.an_conto.AppearanceCell.Options.UseTextOptions = True
        Me.an_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.an_conto.Caption = "Codice"
        Me.an_conto.Enabled = True
        Me.an_conto.FieldName = "an_conto"
        Me.an_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.an_conto.Name = "an_conto"
        Me.an_conto.NTSRepositoryComboBox = Nothing
        Me.an_conto.NTSRepositoryItemCheck = Nothing
        Me.an_conto.NTSRepositoryItemMemo = Nothing
        Me.an_conto.NTSRepositoryItemText = Nothing
        Me.an_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.an_conto.OptionsFilter.AllowFilter = False
        Me.an_conto.Visible = True
        Me.an_conto.VisibleIndex = 0
        '
        'an_descr1
        '
        Me.an_descr1.AppearanceCell.Options.UseBackColor = True
        Me.an_descr1.AppearanceCell.Options.UseTextOptions = True
        Me.an_descr1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.an_descr1.Caption = "Descrizione"
        Me.an_descr1.Enabled = True
        Me.an_descr1.FieldName = "an_descr1"
        Me.an_descr1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.an_descr1.Name = "an_descr1"
        Me.an_descr1.NTSRepositoryComboBox = Nothing
        Me.an_descr1.NTSRepositoryItemCheck = Nothing
        Me.an_descr1.NTSRepositoryItemMemo = Nothing
        Me.an_descr1.NTSRepositoryItemText = Nothing
        Me.an_descr1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.an_descr1.OptionsFilter.AllowFilter = False
        Me.an_descr1.Visible = True
        Me.an_descr1.VisibleIndex = 1
        '
        'an_descr2
        '
        Me.an_descr2.AppearanceCell.Options.UseBackColor = True
        Me.an_descr2.AppearanceCell.Options.UseTextOptions = True
        Me.an_descr2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.an_descr2.Caption = "Descrizione 2"
        Me.an_descr2.Enabled = True
        Me.an_descr2.FieldName = "an_descr2"
        Me.an_descr2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.an_descr2.Name = "an_descr2"
        Me.an_descr2.NTSRepositoryComboBox = Nothing
        Me.an_descr2.NTSRepositoryItemCheck = Nothing
        Me.an_descr2.NTSRepositoryItemMemo = Nothing
        Me.an_descr2.NTSRepositoryItemText = Nothing
        Me.an_descr2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.an_descr2.OptionsFilter.AllowFilter = False
        Me.an_descr2.Visible = True
        Me.an_descr2.VisibleIndex = 2
        '
        'an_citta
        '
        Me.an_citta.AppearanceCell.Options.UseBackColor = True
        Me.an_citta.AppearanceCell.Options.UseTextOptions = True
        Me.an_citta.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.an_citta.Caption = "Città"
        Me.an_citta.Enabled = True
        Me.an_citta.FieldName = "an_citta"
        Me.an_citta.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.an_citta.Name = "an_citta"
        Me.an_citta.NTSRepositoryComboBox = Nothing
        Me.an_citta.NTSRepositoryItemCheck = Nothing
        Me.an_citta.NTSRepositoryItemMemo = Nothing
        Me.an_citta.NTSRepositoryItemText = Nothing
        Me.an_citta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.an_citta.OptionsFilter.AllowFilter = False
        Me.an_citta.Visible = True
        Me.an_citta.VisibleIndex = 3
        '
        'an_agente
        '
        Me.an_agente.AppearanceCell.Options.UseBackColor = True
        Me.an_agente.AppearanceCell.Options.UseTextOptions = True
        Me.an_agente.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.an_agente.Caption = "Agente"
        Me.an_agente.Enabled = True
        Me.an_agente.FieldName = "an_agente"
        Me.an_agente.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.an_agente.Name = "an_agente"
        Me.an_agente.NTSRepositoryComboBox = Nothing
        Me.an_agente.NTSRepositoryItemCheck = Nothing
        Me.an_agente.NTSRepositoryItemMemo = Nothing
        Me.an_agente.NTSRepositoryItemText = Nothing
        Me.an_agente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.an_agente.OptionsFilter.AllowFilter = False
        Me.an_agente.Visible = True
        Me.an_agente.VisibleIndex = 4
        '
        'xx_agente
        '
        Me.xx_agente.AppearanceCell.Options.UseBackColor = True
        Me.xx_agente.AppearanceCell.Options.UseTextOptions = True
        Me.xx_agente.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_agente.Caption = "Descr. agente"
        Me.xx_agente.Enabled = True
        Me.xx_agente.FieldName = "xx_agente"
        Me.xx_agente.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_agente.Name = "xx_agente"
        Me.xx_agente.NTSRepositoryComboBox = Nothing
        Me.xx_agente.NTSRepositoryItemCheck = Nothing
        Me.xx_agente.NTSRepositoryItemMemo = Nothing
        Me.xx_agente.NTSRepositoryItemText = Nothing
        Me.xx_agente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_agente.OptionsFilter.AllowFilter = False
        Me.xx_agente.Visible = True
        Me.xx_agente.VisibleIndex = 5
        '
        'an_zona
        '
        Me.an_zona.AppearanceCell.Options.UseBackColor = True
        Me.an_zona.AppearanceCell.Options.UseTextOptions = True
        Me.an_zona.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.an_zona.Caption = "Zona"
        Me.an_zona.Enabled = True
        Me.an_zona.FieldName = "an_zona"
        Me.an_zona.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.an_zona.Name = "an_zona"
        Me.an_zona.NTSRepositoryComboBox = Nothing
        Me.an_zona.NTSRepositoryItemCheck = Nothing
        Me.an_zona.NTSRepositoryItemMemo = Nothing
        Me.an_zona.NTSRepositoryItemText = Nothing
        Me.an_zona.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.an_zona.OptionsFilter.AllowFilter = False
        Me.an_zona.Visible = True
        Me.an_zona.VisibleIndex = 6
        '
        'xx_zona
        '
        Me.xx_zona.AppearanceCell.Options.UseBackColor = True
        Me.xx_zona.AppearanceCell.Options.UseTextOptions = True
        Me.xx_zona.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_zona.Caption = "Descr. zona"
        Me.xx_zona.Enabled = True
        Me.xx_zona.FieldName = "xx_zona"
        Me.xx_zona.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_zona.Name = "xx_zona"
        Me.xx_zona.NTSRepositoryComboBox = Nothing
        Me.xx_zona.NTSRepositoryItemCheck = Nothing
        Me.xx_zona.NTSRepositoryItemMemo = Nothing
        Me.xx_zona.NTSRepositoryItemText = Nothing
        Me.xx_zona.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_zona.OptionsFilter.AllowFilter = False
        Me.xx_zona.Visible = True
        Me.xx_zona.VisibleIndex = 7
        '
        'an_prov
        '
        Me.an_prov.AppearanceCell.Options.UseBackColor = True
        Me.an_prov.AppearanceCell.Options.UseTextOptions = True
        Me.an_prov.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.an_prov.Caption = "Prov"
        Me.an_prov.Enabled = True
        Me.an_prov.FieldName = "an_prov"
        Me.an_prov.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.an_prov.Name = "an_prov"
        Me.an_prov.NTSRepositoryComboBox = Nothing
        Me.an_prov.NTSRepositoryItemCheck = Nothing
        Me.an_prov.NTSRepositoryItemMemo = Nothing
        Me.an_prov.NTSRepositoryItemText = Nothing
        Me.an_prov.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.an_prov.OptionsFilter.AllowFilter = False
        Me.an_prov.Visible = True
        Me.an_prov.VisibleIndex = 8
        '
        'an_telef
        '
        Me.an_telef.AppearanceCell.Options.UseBackColor = True
        Me.an_telef.AppearanceCell.Options.UseTextOptions = True
        Me.an_telef.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.an_telef.Caption = "Telefono"
        Me.an_telef.Enabled = True
        Me.an_telef.FieldName = "an_telef"
        Me.an_telef.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.an_telef.Name = "an_telef"
        Me.an_telef.NTSRepositoryComboBox = Nothing
        Me.an_telef.NTSRepositoryItemCheck = Nothing
        Me.an_telef.NTSRepositoryItemMemo = Nothing
        Me.an_telef.NTSRepositoryItemText = Nothing
        Me.an_telef.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.an_faxtlx.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.an_email.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.an_note2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.an_note2.OptionsFilter.AllowFilter = False
        Me.an_note2.Visible = True
        Me.an_note2.VisibleIndex = 12
        '
        'pnContoTop
        '
        Me.pnContoTop.AllowDrop = True
        Me.pnContoTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnContoTop.Appearance.Options.UseBackColor = True
        Me.pnContoTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.pnContoTop.Controls.Add(Me.cmdRicarica1)
        Me.pnContoTop.Controls.Add(Me.cmdContoFiltroCorr)
        Me.pnContoTop.Controls.Add(Me.lbContoPosiz)
        Me.pnContoTop.Controls.Add(Me.cmdContoSucc)
        Me.pnContoTop.Controls.Add(Me.cmdContoPrec)
        Me.pnContoTop.Controls.Add(Me.cmdContoSelez)
        Me.pnContoTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnContoTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnContoTop.Location = New System.Drawing.Point(0, 0)
        Me.pnContoTop.Name = "pnContoTop"
        Me.pnContoTop.NTSActiveTrasparency = True
        Me.pnContoTop.Size = New System.Drawing.Size(783, 35)
        Me.pnContoTop.TabIndex = 0
        Me.pnContoTop.Text = "NtsPanel1"
        '
        'cmdRicarica1
        '
        Me.cmdRicarica1.Image = CType(resources.GetObject("cmdRicarica1.Image"), System.Drawing.Image)
        Me.cmdRicarica1.ImageText = ""
        Me.cmdRicarica1.Location = New System.Drawing.Point(377, 6)
        Me.cmdRicarica1.Name = "cmdRicarica1"
        Me.cmdRicarica1.Size = New System.Drawing.Size(28, 23)
        Me.cmdRicarica1.TabIndex = 51
        Me.cmdRicarica1.ToolTip = "Ricarica griglia"
        '
        'cmdContoFiltroCorr
        '
        Me.cmdContoFiltroCorr.ImageText = ""
        Me.cmdContoFiltroCorr.Location = New System.Drawing.Point(8, 6)
        Me.cmdContoFiltroCorr.Name = "cmdContoFiltroCorr"
        Me.cmdContoFiltroCorr.Size = New System.Drawing.Size(63, 23)
        Me.cmdContoFiltroCorr.TabIndex = 50
        Me.cmdContoFiltroCorr.Text = "Filtro corr."
        '
        'lbContoPosiz
        '
        Me.lbContoPosiz.BackColor = System.Drawing.Color.Transparent
        Me.lbContoPosiz.Location = New System.Drawing.Point(147, 11)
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
        Me.cmdContoSucc.ImageText = ""
        Me.cmdContoSucc.Location = New System.Drawing.Point(183, 6)
        Me.cmdContoSucc.Name = "cmdContoSucc"
        Me.cmdContoSucc.Size = New System.Drawing.Size(69, 23)
        Me.cmdContoSucc.TabIndex = 37
        Me.cmdContoSucc.Text = "Successivo"
        '
        'cmdContoPrec
        '
        Me.cmdContoPrec.ImageText = ""
        Me.cmdContoPrec.Location = New System.Drawing.Point(77, 6)
        Me.cmdContoPrec.Name = "cmdContoPrec"
        Me.cmdContoPrec.Size = New System.Drawing.Size(71, 23)
        Me.cmdContoPrec.TabIndex = 36
        Me.cmdContoPrec.Text = "Precedente"
        '
        'cmdContoSelez
        '
        Me.cmdContoSelez.ImageText = ""
        Me.cmdContoSelez.Location = New System.Drawing.Point(258, 6)
        Me.cmdContoSelez.Name = "cmdContoSelez"
        Me.cmdContoSelez.Size = New System.Drawing.Size(113, 23)
        Me.cmdContoSelez.TabIndex = 35
        Me.cmdContoSelez.Text = "Seleziona"
        '
        'NtsTabPage2
        '
        Me.NtsTabPage2.AllowDrop = True
        Me.NtsTabPage2.Controls.Add(Me.pnDati2)
        Me.NtsTabPage2.Enable = True
        Me.NtsTabPage2.Name = "NtsTabPage2"
        Me.NtsTabPage2.Size = New System.Drawing.Size(783, 340)
        Me.NtsTabPage2.Text = "Dati - &2"
        '
        'pnDati2
        '
        Me.pnDati2.AllowDrop = True
        Me.pnDati2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnDati2.Appearance.Options.UseBackColor = True
        Me.pnDati2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.pnDati2.Controls.Add(Me.pnOrdini)
        Me.pnDati2.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnDati2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDati2.Location = New System.Drawing.Point(0, 0)
        Me.pnDati2.Name = "pnDati2"
        Me.pnDati2.NTSActiveTrasparency = True
        Me.pnDati2.Size = New System.Drawing.Size(783, 340)
        Me.pnDati2.TabIndex = 1
        Me.pnDati2.Text = "NtsPanel2"
        '
        'pnOrdini
        '
        Me.pnOrdini.AllowDrop = True
        Me.pnOrdini.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnOrdini.Appearance.Options.UseBackColor = True
        Me.pnOrdini.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.pnOrdini.Controls.Add(Me.pnOrdiniBottom)
        Me.pnOrdini.Controls.Add(Me.pnOrdiniTop)
        Me.pnOrdini.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnOrdini.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnOrdini.Location = New System.Drawing.Point(0, 0)
        Me.pnOrdini.Name = "pnOrdini"
        Me.pnOrdini.NTSActiveTrasparency = True
        Me.pnOrdini.Size = New System.Drawing.Size(783, 340)
        Me.pnOrdini.TabIndex = 2
        Me.pnOrdini.Text = "Ordini/impegni"
        '
        'pnOrdiniBottom
        '
        Me.pnOrdiniBottom.AllowDrop = True
        Me.pnOrdiniBottom.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnOrdiniBottom.Appearance.Options.UseBackColor = True
        Me.pnOrdiniBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.pnOrdiniBottom.Controls.Add(Me.grOrd)
        Me.pnOrdiniBottom.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnOrdiniBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnOrdiniBottom.Location = New System.Drawing.Point(0, 35)
        Me.pnOrdiniBottom.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnOrdiniBottom.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnOrdiniBottom.Name = "pnOrdiniBottom"
        Me.pnOrdiniBottom.NTSActiveTrasparency = True
        Me.pnOrdiniBottom.Size = New System.Drawing.Size(783, 305)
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
        Me.grOrd.Size = New System.Drawing.Size(783, 305)
        Me.grOrd.TabIndex = 0
        Me.grOrd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvOrd})
        '
        'grvOrd
        '
        Me.grvOrd.ActiveFilterEnabled = False
        '
        'xx_descr2
        '
        Me.xx_descr2.AppearanceCell.Options.UseBackColor = True
        Me.xx_descr2.AppearanceCell.Options.UseTextOptions = True
        Me.xx_descr2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_descr2.Caption = "Rag. sociale (2° parte)"
        Me.xx_descr2.Enabled = True
        Me.xx_descr2.FieldName = "xx_descr2"
        Me.xx_descr2.Name = "xx_descr2"
        Me.xx_descr2.NTSRepositoryComboBox = Nothing
        Me.xx_descr2.NTSRepositoryItemCheck = Nothing
        Me.xx_descr2.NTSRepositoryItemMemo = Nothing
        Me.xx_descr2.NTSRepositoryItemText = Nothing
        Me.xx_descr2.Visible = True
        Me.xx_descr2.VisibleIndex = 32
        '
        'xx_blocco
        '
        Me.xx_blocco.AppearanceCell.Options.UseBackColor = True
        Me.xx_blocco.AppearanceCell.Options.UseTextOptions = True
        Me.xx_blocco.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_blocco.Caption = "Blocco conto"
        Me.xx_blocco.Enabled = True
        Me.xx_blocco.FieldName = "xx_blocco"
        Me.xx_blocco.Name = "xx_blocco"
        Me.xx_blocco.NTSRepositoryComboBox = Nothing
        Me.xx_blocco.NTSRepositoryItemCheck = Nothing
        Me.xx_blocco.NTSRepositoryItemMemo = Nothing
        Me.xx_blocco.NTSRepositoryItemText = Nothing
        Me.xx_blocco.Visible = True
        Me.xx_blocco.VisibleIndex = 33
        '
        'grvOrd
        '
        Me.grvOrd.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.xx_osel, Me.td_tipork, Me.td_anno, Me.td_serie, Me.td_numord, Me.mo_riga, Me.td_conto, Me.xx_conto, Me.mo_codart, Me.mo_descr, Me.mo_datcons, Me.xx_ordqtares, Me.mo_unmis, Me.mo_colli, Me.mo_ump, Me.mo_quant, Me.xx_ordprznet, Me.mo_quaeva, Me.mo_flevas, Me.td_tipobf, Me.xx_tipobf, Me.td_datord, Me.mo_valore, Me.mo_valoremm, Me.mo_prezzo, Me.mo_scont1, Me.mo_scont2, Me.mo_magaz, Me.xx_ordmagaz, Me.mo_magaz2, Me.xx_ordesist, Me.xx_orddispnetta, Me.xx_descr2, Me.xx_blocco})
        Me.grvOrd.Enabled = True
        Me.grvOrd.GridControl = Me.grOrd
        Me.grvOrd.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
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
        Me.xx_osel.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.td_tipork.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.td_anno.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.td_serie.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.td_numord.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.mo_riga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.td_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.xx_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.mo_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.mo_descr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_descr.OptionsFilter.AllowFilter = False
        Me.mo_descr.Visible = True
        Me.mo_descr.VisibleIndex = 9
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
        Me.mo_datcons.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_datcons.OptionsFilter.AllowFilter = False
        Me.mo_datcons.Visible = True
        Me.mo_datcons.VisibleIndex = 10
        '
        'xx_ordqtares
        '
        Me.xx_ordqtares.AppearanceCell.Options.UseBackColor = True
    End Sub

End Class
