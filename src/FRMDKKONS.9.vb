Partial Public Class FRMDKKONS
    Inherits FRM__CHIL

#Region " Codice generato da Progettazione Windows Form "

    Private Sub InitializeComponentPart6()
        ' 
        ' at_tempesepr
        ' 
        at_tempesepr.AppearanceCell.Options.UseTextOptions = True
        at_tempesepr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        at_tempesepr.Caption = "Tempo esec."
        at_tempesepr.Enabled = True
        at_tempesepr.FieldName = "at_tempesepr"
        at_tempesepr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        at_tempesepr.Name = "at_tempesepr"
        at_tempesepr.NTSRepositoryComboBox = Nothing
        at_tempesepr.NTSRepositoryItemCheck = Nothing
        at_tempesepr.NTSRepositoryItemMemo = Nothing
        at_tempesepr.NTSRepositoryItemText = Nothing
        at_tempesepr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        at_tempesepr.OptionsFilter.AllowFilter = False
        at_tempesepr.Visible = True
        at_tempesepr.VisibleIndex = 6
        ' 
        ' at_tempattees
        ' 
        at_tempattees.AppearanceCell.Options.UseBackColor = True
        at_tempattees.AppearanceCell.Options.UseTextOptions = True
        at_tempattees.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        at_tempattees.Caption = "Tempo eff. attrez."
        at_tempattees.Enabled = True
        at_tempattees.FieldName = "at_tempattees"
        at_tempattees.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        at_tempattees.Name = "at_tempattees"
        at_tempattees.NTSRepositoryComboBox = Nothing
        at_tempattees.NTSRepositoryItemCheck = Nothing
        at_tempattees.NTSRepositoryItemMemo = Nothing
        at_tempattees.NTSRepositoryItemText = Nothing
        at_tempattees.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        at_tempattees.OptionsFilter.AllowFilter = False
        at_tempattees.Visible = True
        at_tempattees.VisibleIndex = 7
        ' 
        ' at_tempesees
        ' 
        at_tempesees.AppearanceCell.Options.UseBackColor = True
        at_tempesees.AppearanceCell.Options.UseTextOptions = True
        at_tempesees.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        at_tempesees.Caption = "Tempo eff. esec."
        at_tempesees.Enabled = True
        at_tempesees.FieldName = "at_tempesees"
        at_tempesees.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        at_tempesees.Name = "at_tempesees"
        at_tempesees.NTSRepositoryComboBox = Nothing
        at_tempesees.NTSRepositoryItemCheck = Nothing
        at_tempesees.NTSRepositoryItemMemo = Nothing
        at_tempesees.NTSRepositoryItemText = Nothing
        at_tempesees.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        at_tempesees.OptionsFilter.AllowFilter = False
        at_tempesees.Visible = True
        at_tempesees.VisibleIndex = 8
        ' 
        ' at_anno
        ' 
        at_anno.AppearanceCell.Options.UseBackColor = True
        at_anno.AppearanceCell.Options.UseTextOptions = True
        at_anno.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        at_anno.Caption = "Ord. anno"
        at_anno.Enabled = True
        at_anno.FieldName = "at_anno"
        at_anno.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        at_anno.Name = "at_anno"
        at_anno.NTSRepositoryComboBox = Nothing
        at_anno.NTSRepositoryItemCheck = Nothing
        at_anno.NTSRepositoryItemMemo = Nothing
        at_anno.NTSRepositoryItemText = Nothing
        at_anno.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        at_anno.OptionsFilter.AllowFilter = False
        at_anno.Visible = True
        at_anno.VisibleIndex = 9
        ' 
        ' at_serie
        ' 
        at_serie.AppearanceCell.Options.UseBackColor = True
        at_serie.AppearanceCell.Options.UseTextOptions = True
        at_serie.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        at_serie.Caption = "Ord. serie"
        at_serie.Enabled = True
        at_serie.FieldName = "at_serie"
        at_serie.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        at_serie.Name = "at_serie"
        at_serie.NTSRepositoryComboBox = Nothing
        at_serie.NTSRepositoryItemCheck = Nothing
        at_serie.NTSRepositoryItemMemo = Nothing
        at_serie.NTSRepositoryItemText = Nothing
        at_serie.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        at_serie.OptionsFilter.AllowFilter = False
        at_serie.Visible = True
        at_serie.VisibleIndex = 10
        ' 
        ' at_numord
        ' 
        at_numord.AppearanceCell.Options.UseBackColor = True
        at_numord.AppearanceCell.Options.UseTextOptions = True
        at_numord.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        at_numord.Caption = "Ord. num."
        at_numord.Enabled = True
        at_numord.FieldName = "at_numord"
        at_numord.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        at_numord.Name = "at_numord"
        at_numord.NTSRepositoryComboBox = Nothing
        at_numord.NTSRepositoryItemCheck = Nothing
        at_numord.NTSRepositoryItemMemo = Nothing
        at_numord.NTSRepositoryItemText = Nothing
        at_numord.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        at_numord.OptionsFilter.AllowFilter = False
        at_numord.Visible = True
        at_numord.VisibleIndex = 11
        ' 
        ' at_riga
        ' 
        at_riga.AppearanceCell.Options.UseBackColor = True
        at_riga.AppearanceCell.Options.UseTextOptions = True
        at_riga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        at_riga.Caption = "Ord riga"
        at_riga.Enabled = True
        at_riga.FieldName = "at_riga"
        at_riga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        at_riga.Name = "at_riga"
        at_riga.NTSRepositoryComboBox = Nothing
        at_riga.NTSRepositoryItemCheck = Nothing
        at_riga.NTSRepositoryItemMemo = Nothing
        at_riga.NTSRepositoryItemText = Nothing
        at_riga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        at_riga.OptionsFilter.AllowFilter = False
        at_riga.Visible = True
        at_riga.VisibleIndex = 12
        ' 
        ' at_datcons
        ' 
        at_datcons.AppearanceCell.Options.UseBackColor = True
        at_datcons.AppearanceCell.Options.UseTextOptions = True
        at_datcons.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        at_datcons.Caption = "Data cons."
        at_datcons.Enabled = True
        at_datcons.FieldName = "at_datcons"
        at_datcons.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        at_datcons.Name = "at_datcons"
        at_datcons.NTSRepositoryComboBox = Nothing
        at_datcons.NTSRepositoryItemCheck = Nothing
        at_datcons.NTSRepositoryItemMemo = Nothing
        at_datcons.NTSRepositoryItemText = Nothing
        at_datcons.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        at_datcons.OptionsFilter.AllowFilter = False
        at_datcons.Visible = True
        at_datcons.VisibleIndex = 13
        ' 
        ' xx_lavcodart
        ' 
        xx_lavcodart.AppearanceCell.Options.UseBackColor = True
        xx_lavcodart.AppearanceCell.Options.UseTextOptions = True
        xx_lavcodart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        xx_lavcodart.Caption = "Articolo"
        xx_lavcodart.Enabled = True
        xx_lavcodart.FieldName = "xx_lavcodart"
        xx_lavcodart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_lavcodart.Name = "xx_lavcodart"
        xx_lavcodart.NTSRepositoryComboBox = Nothing
        xx_lavcodart.NTSRepositoryItemCheck = Nothing
        xx_lavcodart.NTSRepositoryItemMemo = Nothing
        xx_lavcodart.NTSRepositoryItemText = Nothing
        xx_lavcodart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_lavcodart.OptionsFilter.AllowFilter = False
        xx_lavcodart.Visible = True
        xx_lavcodart.VisibleIndex = 14
        ' 
        ' xx_lavdesart
        ' 
        xx_lavdesart.AppearanceCell.Options.UseBackColor = True
        xx_lavdesart.AppearanceCell.Options.UseTextOptions = True
        xx_lavdesart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        xx_lavdesart.Caption = "Descr. articolo"
        xx_lavdesart.Enabled = True
        xx_lavdesart.FieldName = "xx_lavdesart"
        xx_lavdesart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_lavdesart.Name = "xx_lavdesart"
        xx_lavdesart.NTSRepositoryComboBox = Nothing
        xx_lavdesart.NTSRepositoryItemCheck = Nothing
        xx_lavdesart.NTSRepositoryItemMemo = Nothing
        xx_lavdesart.NTSRepositoryItemText = Nothing
        xx_lavdesart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_lavdesart.OptionsFilter.AllowFilter = False
        xx_lavdesart.Visible = True
        xx_lavdesart.VisibleIndex = 15
        ' 
        ' xx_lavump
        ' 
        xx_lavump.AppearanceCell.Options.UseBackColor = True
        xx_lavump.AppearanceCell.Options.UseTextOptions = True
        xx_lavump.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        xx_lavump.Caption = "UMP"
        xx_lavump.Enabled = True
        xx_lavump.FieldName = "xx_lavump"
        xx_lavump.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_lavump.Name = "xx_lavump"
        xx_lavump.NTSRepositoryComboBox = Nothing
        xx_lavump.NTSRepositoryItemCheck = Nothing
        xx_lavump.NTSRepositoryItemMemo = Nothing
        xx_lavump.NTSRepositoryItemText = Nothing
        xx_lavump.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_lavump.OptionsFilter.AllowFilter = False
        xx_lavump.Visible = True
        xx_lavump.VisibleIndex = 16
        ' 
        ' at_qtapr
        ' 
        at_qtapr.AppearanceCell.Options.UseBackColor = True
        at_qtapr.AppearanceCell.Options.UseTextOptions = True
        at_qtapr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        at_qtapr.Caption = "Qta prev."
        at_qtapr.Enabled = True
        at_qtapr.FieldName = "at_qtapr"
        at_qtapr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        at_qtapr.Name = "at_qtapr"
        at_qtapr.NTSRepositoryComboBox = Nothing
        at_qtapr.NTSRepositoryItemCheck = Nothing
        at_qtapr.NTSRepositoryItemMemo = Nothing
        at_qtapr.NTSRepositoryItemText = Nothing
        at_qtapr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        at_qtapr.OptionsFilter.AllowFilter = False
        at_qtapr.Visible = True
        at_qtapr.VisibleIndex = 17
        ' 
        ' at_qtaes
        ' 
        at_qtaes.AppearanceCell.Options.UseBackColor = True
        at_qtaes.AppearanceCell.Options.UseTextOptions = True
        at_qtaes.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        at_qtaes.Caption = "Qta eseg."
        at_qtaes.Enabled = True
        at_qtaes.FieldName = "at_qtaes"
        at_qtaes.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        at_qtaes.Name = "at_qtaes"
        at_qtaes.NTSRepositoryComboBox = Nothing
        at_qtaes.NTSRepositoryItemCheck = Nothing
        at_qtaes.NTSRepositoryItemMemo = Nothing
        at_qtaes.NTSRepositoryItemText = Nothing
        at_qtaes.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        at_qtaes.OptionsFilter.AllowFilter = False
        at_qtaes.Visible = True
        at_qtaes.VisibleIndex = 18
        ' 
        ' at_terzista
        ' 
        at_terzista.AppearanceCell.Options.UseBackColor = True
        at_terzista.AppearanceCell.Options.UseTextOptions = True
        at_terzista.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        at_terzista.Caption = "Terzista"
        at_terzista.Enabled = True
        at_terzista.FieldName = "at_terzista"
        at_terzista.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        at_terzista.Name = "at_terzista"
        at_terzista.NTSRepositoryComboBox = Nothing
        at_terzista.NTSRepositoryItemCheck = Nothing
        at_terzista.NTSRepositoryItemMemo = Nothing
        at_terzista.NTSRepositoryItemText = Nothing
        at_terzista.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        at_terzista.OptionsFilter.AllowFilter = False
        at_terzista.Visible = True
        at_terzista.VisibleIndex = 19
        ' 
        ' at_flevas
        ' 
        at_flevas.AppearanceCell.Options.UseBackColor = True
        at_flevas.AppearanceCell.Options.UseTextOptions = True
        at_flevas.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        at_flevas.Caption = "Evaso"
        at_flevas.Enabled = True
        at_flevas.FieldName = "at_flevas"
        at_flevas.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        at_flevas.Name = "at_flevas"
        at_flevas.NTSRepositoryComboBox = Nothing
        at_flevas.NTSRepositoryItemCheck = Nothing
        at_flevas.NTSRepositoryItemMemo = Nothing
        at_flevas.NTSRepositoryItemText = Nothing
        at_flevas.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        at_flevas.OptionsFilter.AllowFilter = False
        at_flevas.Visible = True
        at_flevas.VisibleIndex = 20
        ' 
        ' at_dtminima
        ' 
        at_dtminima.AppearanceCell.Options.UseBackColor = True
        at_dtminima.AppearanceCell.Options.UseTextOptions = True
        at_dtminima.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        at_dtminima.Caption = "Data min. inizio"
        at_dtminima.Enabled = True
        at_dtminima.FieldName = "at_dtminima"
        at_dtminima.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        at_dtminima.Name = "at_dtminima"
        at_dtminima.NTSRepositoryComboBox = Nothing
        at_dtminima.NTSRepositoryItemCheck = Nothing
        at_dtminima.NTSRepositoryItemMemo = Nothing
        at_dtminima.NTSRepositoryItemText = Nothing
        at_dtminima.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        at_dtminima.OptionsFilter.AllowFilter = False
        at_dtminima.Visible = True
        at_dtminima.VisibleIndex = 21
        ' 
        ' pnLavTop
        ' 
        pnLavTop.AllowDrop = True
        pnLavTop.Appearance.BackColor = System.Drawing.Color.Transparent
        pnLavTop.Appearance.Options.UseBackColor = True
        pnLavTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pnLavTop.Controls.Add(Me.cmdLavFiltroCorr)
        pnLavTop.Controls.Add(Me.lbLavPosiz)
        pnLavTop.Controls.Add(Me.cmdLavSucc)
        pnLavTop.Controls.Add(Me.cmdLavPrec)
        pnLavTop.Controls.Add(Me.cmdLavSelez)
        pnLavTop.Controls.Add(Me.lbLavor)
        pnLavTop.Cursor = System.Windows.Forms.Cursors.Default
        pnLavTop.Dock = System.Windows.Forms.DockStyle.Top
        pnLavTop.Location = New System.Drawing.Point(0, 0)
        pnLavTop.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        pnLavTop.LookAndFeel.UseDefaultLookAndFeel = False
        pnLavTop.Name = "pnLavTop"
        pnLavTop.NTSActiveTrasparency = True
        pnLavTop.Size = New System.Drawing.Size(783, 35)
        pnLavTop.TabIndex = 0
        pnLavTop.Text = "NtsPanel1"
        ' 
        ' cmdLavFiltroCorr
        ' 
        cmdLavFiltroCorr.ImagePath = ""
        cmdLavFiltroCorr.ImageText = ""
        cmdLavFiltroCorr.Location = New System.Drawing.Point(9, 6)
        cmdLavFiltroCorr.Name = "cmdLavFiltroCorr"
        cmdLavFiltroCorr.NTSContextMenu = Nothing
        cmdLavFiltroCorr.Size = New System.Drawing.Size(63, 23)
        cmdLavFiltroCorr.TabIndex = 49
        cmdLavFiltroCorr.Text = "Filtro corr."
        ' 
        ' lbLavPosiz
        ' 
        lbLavPosiz.BackColor = System.Drawing.Color.Transparent
        lbLavPosiz.Location = New System.Drawing.Point(148, 11)
        lbLavPosiz.Name = "lbLavPosiz"
        lbLavPosiz.NTSDbField = ""
        lbLavPosiz.Size = New System.Drawing.Size(37, 13)
        lbLavPosiz.TabIndex = 47
        lbLavPosiz.Text = "0/0"
        lbLavPosiz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lbLavPosiz.Tooltip = ""
        lbLavPosiz.UseMnemonic = False
        ' 
        ' cmdLavSucc
        ' 
        cmdLavSucc.ImagePath = ""
        cmdLavSucc.ImageText = ""
        cmdLavSucc.Location = New System.Drawing.Point(184, 6)
        cmdLavSucc.Name = "cmdLavSucc"
        cmdLavSucc.NTSContextMenu = Nothing
        cmdLavSucc.Size = New System.Drawing.Size(69, 23)
        cmdLavSucc.TabIndex = 37
        cmdLavSucc.Text = "Successivo"
        ' 
        ' cmdLavPrec
        ' 
        cmdLavPrec.ImagePath = ""
        cmdLavPrec.ImageText = ""
        cmdLavPrec.Location = New System.Drawing.Point(78, 6)
        cmdLavPrec.Name = "cmdLavPrec"
        cmdLavPrec.NTSContextMenu = Nothing
        cmdLavPrec.Size = New System.Drawing.Size(71, 23)
        cmdLavPrec.TabIndex = 36
        cmdLavPrec.Text = "Precedente"
        ' 
        ' cmdLavSelez
        ' 
        cmdLavSelez.ImagePath = ""
        cmdLavSelez.ImageText = ""
        cmdLavSelez.Location = New System.Drawing.Point(259, 6)
        cmdLavSelez.Name = "cmdLavSelez"
        cmdLavSelez.NTSContextMenu = Nothing
        cmdLavSelez.Size = New System.Drawing.Size(113, 23)
        cmdLavSelez.TabIndex = 35
        cmdLavSelez.Text = "Seleziona"
        ' 
        ' lbLavor
        ' 
        lbLavor.AutoSize = True
        lbLavor.BackColor = System.Drawing.Color.Transparent
        lbLavor.Font = New System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbLavor.Location = New System.Drawing.Point(9, 8)
        lbLavor.Name = "lbLavor"
        lbLavor.NTSDbField = ""
        lbLavor.Size = New System.Drawing.Size(182, 16)
        lbLavor.TabIndex = 48
        lbLavor.Text = "LAVORAZIONI DA ESEGUIRE"
        lbLavor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        lbLavor.Tooltip = ""
        lbLavor.UseMnemonic = False
        lbLavor.Visible = False
        ' 
        ' NtsTabPage5
        ' 
        NtsTabPage5.AllowDrop = True
        NtsTabPage5.Controls.Add(Me.pnDati5)
        NtsTabPage5.Enable = True
        NtsTabPage5.Name = "NtsTabPage5"
        NtsTabPage5.Size = New System.Drawing.Size(783, 220)
        NtsTabPage5.Text = "Dati - &5"
        ' 
        ' pnDati5
        ' 
        pnDati5.AllowDrop = True
        pnDati5.Appearance.BackColor = System.Drawing.Color.Transparent
        pnDati5.Appearance.Options.UseBackColor = True
        pnDati5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pnDati5.Controls.Add(Me.pnArticoli)
        pnDati5.Cursor = System.Windows.Forms.Cursors.Default
        pnDati5.Dock = System.Windows.Forms.DockStyle.Fill
        pnDati5.Location = New System.Drawing.Point(0, 0)
        pnDati5.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        pnDati5.LookAndFeel.UseDefaultLookAndFeel = False
        pnDati5.Name = "pnDati5"
        pnDati5.NTSActiveTrasparency = True
        pnDati5.Size = New System.Drawing.Size(783, 220)
        pnDati5.TabIndex = 2
        pnDati5.Text = "NtsPanel2"
        ' 
        ' pnArticoli
        ' 
        pnArticoli.AllowDrop = True
        pnArticoli.Appearance.BackColor = System.Drawing.Color.Transparent
        pnArticoli.Appearance.Options.UseBackColor = True
        pnArticoli.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pnArticoli.Controls.Add(Me.pnArticoliBottom)
        pnArticoli.Controls.Add(Me.pnArticoliTop)
        pnArticoli.Cursor = System.Windows.Forms.Cursors.Default
        pnArticoli.Dock = System.Windows.Forms.DockStyle.Fill
        pnArticoli.Location = New System.Drawing.Point(0, 0)
        pnArticoli.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        pnArticoli.LookAndFeel.UseDefaultLookAndFeel = False
        pnArticoli.Name = "pnArticoli"
        pnArticoli.NTSActiveTrasparency = True
        pnArticoli.Size = New System.Drawing.Size(783, 220)
        pnArticoli.TabIndex = 2
        pnArticoli.Text = "Articoli"
        ' 
        ' pnArticoliBottom
        ' 
        pnArticoliBottom.AllowDrop = True
        pnArticoliBottom.Appearance.BackColor = System.Drawing.Color.Transparent
        pnArticoliBottom.Appearance.Options.UseBackColor = True
        pnArticoliBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pnArticoliBottom.Controls.Add(Me.grArti)
        pnArticoliBottom.Cursor = System.Windows.Forms.Cursors.Default
        pnArticoliBottom.Dock = System.Windows.Forms.DockStyle.Fill
        pnArticoliBottom.Location = New System.Drawing.Point(0, 66)
        pnArticoliBottom.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        pnArticoliBottom.LookAndFeel.UseDefaultLookAndFeel = False
        pnArticoliBottom.Name = "pnArticoliBottom"
        pnArticoliBottom.NTSActiveTrasparency = True
        pnArticoliBottom.Size = New System.Drawing.Size(783, 154)
        pnArticoliBottom.TabIndex = 1
        pnArticoliBottom.Text = "NtsPanel2"
        ' 
        ' grArti
        ' 
        grArti.Dock = System.Windows.Forms.DockStyle.Fill
        grArti.EmbeddedNavigator.Name = ""
        grArti.Location = New System.Drawing.Point(0, 0)
        grArti.MainView = grvArti
        grArti.Name = "grArti"
        grArti.Size = New System.Drawing.Size(783, 154)
        grArti.TabIndex = 0
        grArti.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {grvArti})
        ' 
        ' grvArti
        ' 
        grvArti.ActiveFilterEnabled = False
        grvArti.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {xx_asel, xx_aqtaord, xx_adatcons, xx_aforn, xx_adesforn, ar_codart, ar_descr, ar_desint, xx_fase, xx_desfase, xx_magaz, xx_desmaga, xx_esist, xx_ordin, xx_impeg, xx_prenot, xx_dispon, xx_disponnet, xx_scomin, xx_scomax, xx_lotto, ar_forn, xx_forn, ar_rrfence, xx_polriord})
        grvArti.Enabled = True
        grvArti.GridControl = grArti
        grvArti.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        grvArti.MinRowHeight = 14
        grvArti.Name = "grvArti"
        grvArti.NTSAllowDelete = True
        grvArti.NTSAllowInsert = True
        grvArti.NTSAllowUpdate = True
        grvArti.NTSMenuContext = Nothing
        grvArti.OptionsCustomization.AllowRowSizing = True
        grvArti.OptionsFilter.AllowFilterEditor = False
        grvArti.OptionsNavigation.EnterMoveNextColumn = True
        grvArti.OptionsNavigation.UseTabKey = False
        grvArti.OptionsSelection.EnableAppearanceFocusedRow = False
        grvArti.OptionsView.ColumnAutoWidth = False
        grvArti.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        grvArti.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        grvArti.OptionsView.ShowGroupPanel = False
        grvArti.RowHeight = 14
        ' 
        ' xx_asel
        ' 
        xx_asel.AppearanceCell.Options.UseBackColor = True
        xx_asel.AppearanceCell.Options.UseTextOptions = True
        xx_asel.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        xx_asel.Caption = "Selez."
        xx_asel.Enabled = True
        xx_asel.FieldName = "xx_asel"
        xx_asel.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_asel.Name = "xx_asel"
        xx_asel.NTSRepositoryComboBox = Nothing
        xx_asel.NTSRepositoryItemCheck = Nothing
        xx_asel.NTSRepositoryItemMemo = Nothing
        xx_asel.NTSRepositoryItemText = Nothing
        xx_asel.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_asel.OptionsFilter.AllowFilter = False
        xx_asel.Visible = True
        xx_asel.VisibleIndex = 0
        ' 
        ' xx_aqtaord
        ' 
        xx_aqtaord.AppearanceCell.Options.UseBackColor = True
        xx_aqtaord.AppearanceCell.Options.UseTextOptions = True
        xx_aqtaord.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        xx_aqtaord.Caption = "Q.ta da ordin."
        xx_aqtaord.Enabled = True
        xx_aqtaord.FieldName = "xx_aqtaord"
        xx_aqtaord.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_aqtaord.Name = "xx_aqtaord"
        xx_aqtaord.NTSRepositoryComboBox = Nothing
        xx_aqtaord.NTSRepositoryItemCheck = Nothing
        xx_aqtaord.NTSRepositoryItemMemo = Nothing
        xx_aqtaord.NTSRepositoryItemText = Nothing
        xx_aqtaord.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_aqtaord.OptionsFilter.AllowFilter = False
        xx_aqtaord.Visible = True
        xx_aqtaord.VisibleIndex = 1
        ' 
        ' xx_adatcons
        ' 
        xx_adatcons.AppearanceCell.Options.UseBackColor = True
        xx_adatcons.AppearanceCell.Options.UseTextOptions = True
        xx_adatcons.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        xx_adatcons.Caption = "Data cons."
        xx_adatcons.Enabled = True
        xx_adatcons.FieldName = "xx_adatcons"
        xx_adatcons.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_adatcons.Name = "xx_adatcons"
        xx_adatcons.NTSRepositoryComboBox = Nothing
        xx_adatcons.NTSRepositoryItemCheck = Nothing
        xx_adatcons.NTSRepositoryItemMemo = Nothing
        xx_adatcons.NTSRepositoryItemText = Nothing
        xx_adatcons.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_adatcons.OptionsFilter.AllowFilter = False
        xx_adatcons.Visible = True
        xx_adatcons.VisibleIndex = 2
        ' 
        ' xx_aforn
        ' 
        xx_aforn.AppearanceCell.Options.UseBackColor = True
        xx_aforn.AppearanceCell.Options.UseTextOptions = True
        xx_aforn.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        xx_aforn.Caption = "Forn. ordine"
        xx_aforn.Enabled = True
        xx_aforn.FieldName = "xx_aforn"
        xx_aforn.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_aforn.Name = "xx_aforn"
        xx_aforn.NTSRepositoryComboBox = Nothing
        xx_aforn.NTSRepositoryItemCheck = Nothing
        xx_aforn.NTSRepositoryItemMemo = Nothing
        xx_aforn.NTSRepositoryItemText = Nothing
        xx_aforn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_aforn.OptionsFilter.AllowFilter = False
        xx_aforn.Visible = True
        xx_aforn.VisibleIndex = 3
        ' 
        ' xx_adesforn
        ' 
        xx_adesforn.AppearanceCell.Options.UseBackColor = True
        xx_adesforn.AppearanceCell.Options.UseTextOptions = True
        xx_adesforn.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        xx_adesforn.Caption = "Descr. forn. ordine"
        xx_adesforn.Enabled = True
        xx_adesforn.FieldName = "xx_adesforn"
        xx_adesforn.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_adesforn.Name = "xx_adesforn"
        xx_adesforn.NTSRepositoryComboBox = Nothing
        xx_adesforn.NTSRepositoryItemCheck = Nothing
        xx_adesforn.NTSRepositoryItemMemo = Nothing
        xx_adesforn.NTSRepositoryItemText = Nothing
        xx_adesforn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_adesforn.OptionsFilter.AllowFilter = False
        xx_adesforn.Visible = True
        xx_adesforn.VisibleIndex = 4
        ' 
        ' ar_codart
        ' 
        ar_codart.AppearanceCell.Options.UseBackColor = True
        ar_codart.AppearanceCell.Options.UseTextOptions = True
        ar_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        ar_codart.Caption = "Codice"
        ar_codart.Enabled = True
        ar_codart.FieldName = "ar_codart"
        ar_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        ar_codart.Name = "ar_codart"
        ar_codart.NTSRepositoryComboBox = Nothing
        ar_codart.NTSRepositoryItemCheck = Nothing
        ar_codart.NTSRepositoryItemMemo = Nothing
        ar_codart.NTSRepositoryItemText = Nothing
        ar_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        ar_codart.OptionsFilter.AllowFilter = False
        ar_codart.Visible = True
        ar_codart.VisibleIndex = 5
        ' 
        ' ar_descr
        ' 
        ar_descr.AppearanceCell.Options.UseBackColor = True
        ar_descr.AppearanceCell.Options.UseTextOptions = True
        ar_descr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        ar_descr.Caption = "Descrizione"
        ar_descr.Enabled = True
        ar_descr.FieldName = "ar_descr"
        ar_descr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        ar_descr.Name = "ar_descr"
        ar_descr.NTSRepositoryComboBox = Nothing
        ar_descr.NTSRepositoryItemCheck = Nothing
        ar_descr.NTSRepositoryItemMemo = Nothing
        ar_descr.NTSRepositoryItemText = Nothing
        ar_descr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        ar_descr.OptionsFilter.AllowFilter = False
        ar_descr.Visible = True
        ar_descr.VisibleIndex = 6
        ' 
        ' ar_desint
        ' 
        ar_desint.AppearanceCell.Options.UseBackColor = True
        ar_desint.AppearanceCell.Options.UseTextOptions = True
        ar_desint.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        ar_desint.Caption = "Descrizione int."
        ar_desint.Enabled = True
        ar_desint.FieldName = "ar_desint"
        ar_desint.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        ar_desint.Name = "ar_desint"
        ar_desint.NTSRepositoryComboBox = Nothing
        ar_desint.NTSRepositoryItemCheck = Nothing
        ar_desint.NTSRepositoryItemMemo = Nothing
        ar_desint.NTSRepositoryItemText = Nothing
        ar_desint.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        ar_desint.OptionsFilter.AllowFilter = False
        ar_desint.Visible = True
        ar_desint.VisibleIndex = 7
        ' 
        ' xx_fase
        ' 
        xx_fase.AppearanceCell.Options.UseBackColor = True
        xx_fase.AppearanceCell.Options.UseTextOptions = True
        xx_fase.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        xx_fase.Caption = "Fase"
        xx_fase.Enabled = True
        xx_fase.FieldName = "xx_fase"
        xx_fase.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_fase.Name = "xx_fase"
        xx_fase.NTSRepositoryComboBox = Nothing
        xx_fase.NTSRepositoryItemCheck = Nothing
        xx_fase.NTSRepositoryItemMemo = Nothing
        xx_fase.NTSRepositoryItemText = Nothing
        xx_fase.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_fase.OptionsFilter.AllowFilter = False
        xx_fase.Visible = True
        xx_fase.VisibleIndex = 8
        ' 
        ' xx_desfase
        ' 
        xx_desfase.AppearanceCell.Options.UseBackColor = True
        xx_desfase.AppearanceCell.Options.UseTextOptions = True
        xx_desfase.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        xx_desfase.Caption = "Descr. fase"
        xx_desfase.Enabled = True
        xx_desfase.FieldName = "xx_desfase"
        xx_desfase.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_desfase.Name = "xx_desfase"
        xx_desfase.NTSRepositoryComboBox = Nothing
        xx_desfase.NTSRepositoryItemCheck = Nothing
        xx_desfase.NTSRepositoryItemMemo = Nothing
        xx_desfase.NTSRepositoryItemText = Nothing
        xx_desfase.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_desfase.OptionsFilter.AllowFilter = False
        xx_desfase.Visible = True
        xx_desfase.VisibleIndex = 9
        ' 
        ' xx_magaz
        ' 
        xx_magaz.AppearanceCell.Options.UseBackColor = True
    End Sub

#End Region


End Class
