Partial Public Class FRMDKKONS
    Inherits FRM__CHIL

#Region " Codice generato dalla Windows Form Designer "

    Private Sub InitializeComponentPart8()
        '
        'grvOff
        '
        Me.grvOff.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.otd_anno, Me.otd_serie, Me.otd_numord, Me.otd_vers, Me.omo_riga, Me.otd_codlead, Me.oxx_conto, Me.omo_codart, Me.omo_descr, Me.omo_fase, Me.oxx_ordfase, _
        Me.omo_datcons, Me.omo_consggconf, Me.omo_unmis, Me.omo_colli, Me.omo_ump, Me.omo_quant, Me.oxx_ordprznet, Me.omo_confermato, Me.omo_flevas, Me.omo_abband, _
        Me.otd_chiuso, Me.otd_annull, Me.otd_tipobf, Me.oxx_tipobf, Me.otd_datord, Me.omo_valore, Me.omo_datconf, Me.omo_prezzo, Me.omo_scont1, Me.omo_scont2, _
        Me.omo_scont3, Me.otd_opnomeinc, Me.otd_note, Me.oxx_agente})
        Me.grvOff.Enabled = True
        Me.grvOff.GridControl = Me.grOff
        Me.grvOff.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvOff.MinRowHeight = 14
        Me.grvOff.Name = "grvOff"
        Me.grvOff.NTSAllowDelete = True
        Me.grvOff.NTSAllowInsert = True
        Me.grvOff.NTSAllowUpdate = True
        Me.grvOff.NTSMenuContext = Nothing
        Me.grvOff.OptionsCustomization.AllowRowSizing = True
        Me.grvOff.OptionsFilter.AllowFilterEditor = False
        Me.grvOff.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvOff.OptionsNavigation.UseTabKey = False
        Me.grvOff.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvOff.OptionsView.ColumnAutoWidth = False
        Me.grvOff.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvOff.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvOff.OptionsView.ShowGroupPanel = False
        Me.grvOff.RowHeight = 14
        '
        'otd_anno
        '
        Me.otd_anno.AppearanceCell.Options.UseBackColor = True
        Me.otd_anno.AppearanceCell.Options.UseTextOptions = True
        Me.otd_anno.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.otd_anno.Caption = "Anno off."
        Me.otd_anno.Enabled = True
        Me.otd_anno.FieldName = "otd_anno"
        Me.otd_anno.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.otd_anno.Name = "otd_anno"
        Me.otd_anno.NTSRepositoryComboBox = Nothing
        Me.otd_anno.NTSRepositoryItemCheck = Nothing
        Me.otd_anno.NTSRepositoryItemMemo = Nothing
        Me.otd_anno.NTSRepositoryItemText = Nothing
        Me.otd_anno.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.otd_anno.OptionsFilter.AllowFilter = False
        Me.otd_anno.Visible = True
        Me.otd_anno.VisibleIndex = 0
        '
        'otd_serie
        '
        Me.otd_serie.AppearanceCell.Options.UseBackColor = True
        Me.otd_serie.AppearanceCell.Options.UseTextOptions = True
        Me.otd_serie.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.otd_serie.Caption = "Serie off."
        Me.otd_serie.Enabled = True
        Me.otd_serie.FieldName = "otd_serie"
        Me.otd_serie.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.otd_serie.Name = "otd_serie"
        Me.otd_serie.NTSRepositoryComboBox = Nothing
        Me.otd_serie.NTSRepositoryItemCheck = Nothing
        Me.otd_serie.NTSRepositoryItemMemo = Nothing
        Me.otd_serie.NTSRepositoryItemText = Nothing
        Me.otd_serie.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.otd_serie.OptionsFilter.AllowFilter = False
        Me.otd_serie.Visible = True
        Me.otd_serie.VisibleIndex = 1
        '
        'otd_numord
        '
        Me.otd_numord.AppearanceCell.Options.UseBackColor = True
        Me.otd_numord.AppearanceCell.Options.UseTextOptions = True
        Me.otd_numord.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.otd_numord.Caption = "Num. off."
        Me.otd_numord.Enabled = True
        Me.otd_numord.FieldName = "otd_numord"
        Me.otd_numord.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.otd_numord.Name = "otd_numord"
        Me.otd_numord.NTSRepositoryComboBox = Nothing
        Me.otd_numord.NTSRepositoryItemCheck = Nothing
        Me.otd_numord.NTSRepositoryItemMemo = Nothing
        Me.otd_numord.NTSRepositoryItemText = Nothing
        Me.otd_numord.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.otd_numord.OptionsFilter.AllowFilter = False
        Me.otd_numord.Visible = True
        Me.otd_numord.VisibleIndex = 2
        '
        'otd_vers
        '
        Me.otd_vers.AppearanceCell.Options.UseBackColor = True
        Me.otd_vers.AppearanceCell.Options.UseTextOptions = True
        Me.otd_vers.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.otd_vers.Caption = "Rev. off."
        Me.otd_vers.Enabled = True
        Me.otd_vers.FieldName = "otd_vers"
        Me.otd_vers.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.otd_vers.Name = "otd_vers"
        Me.otd_vers.NTSRepositoryComboBox = Nothing
        Me.otd_vers.NTSRepositoryItemCheck = Nothing
        Me.otd_vers.NTSRepositoryItemMemo = Nothing
        Me.otd_vers.NTSRepositoryItemText = Nothing
        Me.otd_vers.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.otd_vers.OptionsFilter.AllowFilter = False
        Me.otd_vers.Visible = True
        Me.otd_vers.VisibleIndex = 3
        '
        'omo_riga
        '
        Me.omo_riga.AppearanceCell.Options.UseBackColor = True
        Me.omo_riga.AppearanceCell.Options.UseTextOptions = True
        Me.omo_riga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.omo_riga.Caption = "Riga off."
        Me.omo_riga.Enabled = True
        Me.omo_riga.FieldName = "omo_riga"
        Me.omo_riga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.omo_riga.Name = "omo_riga"
        Me.omo_riga.NTSRepositoryComboBox = Nothing
        Me.omo_riga.NTSRepositoryItemCheck = Nothing
        Me.omo_riga.NTSRepositoryItemMemo = Nothing
        Me.omo_riga.NTSRepositoryItemText = Nothing
        Me.omo_riga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.omo_riga.OptionsFilter.AllowFilter = False
        Me.omo_riga.Visible = True
        Me.omo_riga.VisibleIndex = 4
        '
        'otd_codlead
        '
        Me.otd_codlead.AppearanceCell.Options.UseBackColor = True
        Me.otd_codlead.AppearanceCell.Options.UseTextOptions = True
        Me.otd_codlead.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.otd_codlead.Caption = "Lead"
        Me.otd_codlead.Enabled = True
        Me.otd_codlead.FieldName = "otd_codlead"
        Me.otd_codlead.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.otd_codlead.Name = "otd_codlead"
        Me.otd_codlead.NTSRepositoryComboBox = Nothing
        Me.otd_codlead.NTSRepositoryItemCheck = Nothing
        Me.otd_codlead.NTSRepositoryItemMemo = Nothing
        Me.otd_codlead.NTSRepositoryItemText = Nothing
        Me.otd_codlead.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.otd_codlead.OptionsFilter.AllowFilter = False
        Me.otd_codlead.Visible = True
        Me.otd_codlead.VisibleIndex = 5
        '
        'oxx_conto
        '
        Me.oxx_conto.AppearanceCell.Options.UseBackColor = True
        Me.oxx_conto.AppearanceCell.Options.UseTextOptions = True
        Me.oxx_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.oxx_conto.Caption = "Descr. lead"
        Me.oxx_conto.Enabled = True
        Me.oxx_conto.FieldName = "oxx_codlead"
        Me.oxx_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.oxx_conto.Name = "oxx_conto"
        Me.oxx_conto.NTSRepositoryComboBox = Nothing
        Me.oxx_conto.NTSRepositoryItemCheck = Nothing
        Me.oxx_conto.NTSRepositoryItemMemo = Nothing
        Me.oxx_conto.NTSRepositoryItemText = Nothing
        Me.oxx_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.oxx_conto.OptionsFilter.AllowFilter = False
        Me.oxx_conto.Visible = True
        Me.oxx_conto.VisibleIndex = 6
        '
        'omo_codart
        '
        Me.omo_codart.AppearanceCell.Options.UseBackColor = True
        Me.omo_codart.AppearanceCell.Options.UseTextOptions = True
        Me.omo_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.omo_codart.Caption = "Articolo"
        Me.omo_codart.Enabled = True
        Me.omo_codart.FieldName = "omo_codart"
        Me.omo_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.omo_codart.Name = "omo_codart"
        Me.omo_codart.NTSRepositoryComboBox = Nothing
        Me.omo_codart.NTSRepositoryItemCheck = Nothing
        Me.omo_codart.NTSRepositoryItemMemo = Nothing
        Me.omo_codart.NTSRepositoryItemText = Nothing
        Me.omo_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.omo_codart.OptionsFilter.AllowFilter = False
        Me.omo_codart.Visible = True
        Me.omo_codart.VisibleIndex = 7
        '
        'omo_descr
        '
        Me.omo_descr.AppearanceCell.Options.UseBackColor = True
        Me.omo_descr.AppearanceCell.Options.UseTextOptions = True
        Me.omo_descr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.omo_descr.Caption = "Descr. articolo"
        Me.omo_descr.Enabled = True
        Me.omo_descr.FieldName = "omo_descr"
        Me.omo_descr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.omo_descr.Name = "omo_descr"
        Me.omo_descr.NTSRepositoryComboBox = Nothing
        Me.omo_descr.NTSRepositoryItemCheck = Nothing
        Me.omo_descr.NTSRepositoryItemMemo = Nothing
        Me.omo_descr.NTSRepositoryItemText = Nothing
        Me.omo_descr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.omo_descr.OptionsFilter.AllowFilter = False
        Me.omo_descr.Visible = True
        Me.omo_descr.VisibleIndex = 8
        '
        'omo_fase
        '
        Me.omo_fase.AppearanceCell.Options.UseBackColor = True
        Me.omo_fase.AppearanceCell.Options.UseTextOptions = True
        Me.omo_fase.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.omo_fase.Caption = "Fase art."
        Me.omo_fase.Enabled = True
        Me.omo_fase.FieldName = "omo_fase"
        Me.omo_fase.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.omo_fase.Name = "omo_fase"
        Me.omo_fase.NTSRepositoryComboBox = Nothing
        Me.omo_fase.NTSRepositoryItemCheck = Nothing
        Me.omo_fase.NTSRepositoryItemMemo = Nothing
        Me.omo_fase.NTSRepositoryItemText = Nothing
        Me.omo_fase.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.omo_fase.OptionsFilter.AllowFilter = False
        Me.omo_fase.Visible = True
        Me.omo_fase.VisibleIndex = 9
        '
        'oxx_ordfase
        '
        Me.oxx_ordfase.AppearanceCell.Options.UseBackColor = True
        Me.oxx_ordfase.AppearanceCell.Options.UseTextOptions = True
        Me.oxx_ordfase.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.oxx_ordfase.Caption = "Descr. fase"
        Me.oxx_ordfase.Enabled = True
        Me.oxx_ordfase.FieldName = "oxx_ordfase"
        Me.oxx_ordfase.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.oxx_ordfase.Name = "oxx_ordfase"
        Me.oxx_ordfase.NTSRepositoryComboBox = Nothing
        Me.oxx_ordfase.NTSRepositoryItemCheck = Nothing
        Me.oxx_ordfase.NTSRepositoryItemMemo = Nothing
        Me.oxx_ordfase.NTSRepositoryItemText = Nothing
        Me.oxx_ordfase.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.oxx_ordfase.OptionsFilter.AllowFilter = False
        Me.oxx_ordfase.Visible = True
        Me.oxx_ordfase.VisibleIndex = 10
        '
        'omo_datcons
        '
        Me.omo_datcons.AppearanceCell.Options.UseBackColor = True
        Me.omo_datcons.AppearanceCell.Options.UseTextOptions = True
        Me.omo_datcons.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.omo_datcons.Caption = "Data cons."
        Me.omo_datcons.Enabled = True
        Me.omo_datcons.FieldName = "omo_datcons"
        Me.omo_datcons.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.omo_datcons.Name = "omo_datcons"
        Me.omo_datcons.NTSRepositoryComboBox = Nothing
        Me.omo_datcons.NTSRepositoryItemCheck = Nothing
        Me.omo_datcons.NTSRepositoryItemMemo = Nothing
        Me.omo_datcons.NTSRepositoryItemText = Nothing
        Me.omo_datcons.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.omo_datcons.OptionsFilter.AllowFilter = False
        Me.omo_datcons.Visible = True
        Me.omo_datcons.VisibleIndex = 11
        '
        'omo_consggconf
        '
        Me.omo_consggconf.AppearanceCell.Options.UseBackColor = True
        Me.omo_consggconf.AppearanceCell.Options.UseTextOptions = True
        Me.omo_consggconf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.omo_consggconf.Caption = "GG da data conf."
        Me.omo_consggconf.Enabled = True
        Me.omo_consggconf.FieldName = "omo_consggconf"
        Me.omo_consggconf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.omo_consggconf.Name = "omo_consggconf"
        Me.omo_consggconf.NTSRepositoryComboBox = Nothing
        Me.omo_consggconf.NTSRepositoryItemCheck = Nothing
        Me.omo_consggconf.NTSRepositoryItemMemo = Nothing
        Me.omo_consggconf.NTSRepositoryItemText = Nothing
        Me.omo_consggconf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.omo_consggconf.OptionsFilter.AllowFilter = False
        Me.omo_consggconf.Visible = True
        Me.omo_consggconf.VisibleIndex = 12
        '
        'omo_unmis
        '
        Me.omo_unmis.AppearanceCell.Options.UseBackColor = True
        Me.omo_unmis.AppearanceCell.Options.UseTextOptions = True
        Me.omo_unmis.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.omo_unmis.Caption = "UM"
        Me.omo_unmis.Enabled = True
        Me.omo_unmis.FieldName = "omo_unmis"
        Me.omo_unmis.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.omo_unmis.Name = "omo_unmis"
        Me.omo_unmis.NTSRepositoryComboBox = Nothing
        Me.omo_unmis.NTSRepositoryItemCheck = Nothing
        Me.omo_unmis.NTSRepositoryItemMemo = Nothing
        Me.omo_unmis.NTSRepositoryItemText = Nothing
        Me.omo_unmis.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.omo_unmis.OptionsFilter.AllowFilter = False
        Me.omo_unmis.Visible = True
        Me.omo_unmis.VisibleIndex = 13
        '
        'omo_colli
        '
        Me.omo_colli.AppearanceCell.Options.UseBackColor = True
        Me.omo_colli.AppearanceCell.Options.UseTextOptions = True
        Me.omo_colli.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.omo_colli.Caption = "Colli"
        Me.omo_colli.Enabled = True
        Me.omo_colli.FieldName = "omo_colli"
        Me.omo_colli.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.omo_colli.Name = "omo_colli"
        Me.omo_colli.NTSRepositoryComboBox = Nothing
        Me.omo_colli.NTSRepositoryItemCheck = Nothing
        Me.omo_colli.NTSRepositoryItemMemo = Nothing
        Me.omo_colli.NTSRepositoryItemText = Nothing
        Me.omo_colli.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.omo_colli.OptionsFilter.AllowFilter = False
        Me.omo_colli.Visible = True
        Me.omo_colli.VisibleIndex = 14
        '
        'omo_ump
        '
        Me.omo_ump.AppearanceCell.Options.UseBackColor = True
        Me.omo_ump.AppearanceCell.Options.UseTextOptions = True
        Me.omo_ump.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.omo_ump.Caption = "UMP"
        Me.omo_ump.Enabled = True
        Me.omo_ump.FieldName = "omo_ump"
        Me.omo_ump.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.omo_ump.Name = "omo_ump"
        Me.omo_ump.NTSRepositoryComboBox = Nothing
        Me.omo_ump.NTSRepositoryItemCheck = Nothing
        Me.omo_ump.NTSRepositoryItemMemo = Nothing
        Me.omo_ump.NTSRepositoryItemText = Nothing
        Me.omo_ump.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.omo_ump.OptionsFilter.AllowFilter = False
        Me.omo_ump.Visible = True
        Me.omo_ump.VisibleIndex = 15
        '
        'omo_quant
        '
        Me.omo_quant.AppearanceCell.Options.UseBackColor = True
        Me.omo_quant.AppearanceCell.Options.UseTextOptions = True
        Me.omo_quant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.omo_quant.Caption = "Q.ta"
        Me.omo_quant.Enabled = True
        Me.omo_quant.FieldName = "omo_quant"
        Me.omo_quant.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.omo_quant.Name = "omo_quant"
        Me.omo_quant.NTSRepositoryComboBox = Nothing
        Me.omo_quant.NTSRepositoryItemCheck = Nothing
        Me.omo_quant.NTSRepositoryItemMemo = Nothing
        Me.omo_quant.NTSRepositoryItemText = Nothing
        Me.omo_quant.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.omo_quant.OptionsFilter.AllowFilter = False
        Me.omo_quant.Visible = True
        Me.omo_quant.VisibleIndex = 16
        '
        'oxx_ordprznet
        '
        Me.oxx_ordprznet.AppearanceCell.Options.UseBackColor = True
        Me.oxx_ordprznet.AppearanceCell.Options.UseTextOptions = True
        Me.oxx_ordprznet.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.oxx_ordprznet.Caption = "Prezzo netto"
        Me.oxx_ordprznet.Enabled = True
        Me.oxx_ordprznet.FieldName = "oxx_ordprznet"
        Me.oxx_ordprznet.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.oxx_ordprznet.Name = "oxx_ordprznet"
        Me.oxx_ordprznet.NTSRepositoryComboBox = Nothing
        Me.oxx_ordprznet.NTSRepositoryItemCheck = Nothing
        Me.oxx_ordprznet.NTSRepositoryItemMemo = Nothing
        Me.oxx_ordprznet.NTSRepositoryItemText = Nothing
        Me.oxx_ordprznet.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.oxx_ordprznet.OptionsFilter.AllowFilter = False
        Me.oxx_ordprznet.Visible = True
        Me.oxx_ordprznet.VisibleIndex = 17
        '
        'omo_confermato
        '
        Me.omo_confermato.AppearanceCell.Options.UseBackColor = True
        Me.omo_confermato.AppearanceCell.Options.UseTextOptions = True
        Me.omo_confermato.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.omo_confermato.Caption = "Confermato"
        Me.omo_confermato.Enabled = True
        Me.omo_confermato.FieldName = "omo_confermato"
        Me.omo_confermato.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.omo_confermato.Name = "omo_confermato"
        Me.omo_confermato.NTSRepositoryComboBox = Nothing
        Me.omo_confermato.NTSRepositoryItemCheck = Nothing
        Me.omo_confermato.NTSRepositoryItemMemo = Nothing
        Me.omo_confermato.NTSRepositoryItemText = Nothing
        Me.omo_confermato.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.omo_confermato.OptionsFilter.AllowFilter = False
        Me.omo_confermato.Visible = True
        Me.omo_confermato.VisibleIndex = 18
        '
        'omo_flevas
        '
        Me.omo_flevas.AppearanceCell.Options.UseBackColor = True
        Me.omo_flevas.AppearanceCell.Options.UseTextOptions = True
        Me.omo_flevas.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.omo_flevas.Caption = "Evaso"
        Me.omo_flevas.Enabled = True
        Me.omo_flevas.FieldName = "omo_flevas"
        Me.omo_flevas.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.omo_flevas.Name = "omo_flevas"
        Me.omo_flevas.NTSRepositoryComboBox = Nothing
        Me.omo_flevas.NTSRepositoryItemCheck = Nothing
        Me.omo_flevas.NTSRepositoryItemMemo = Nothing
        Me.omo_flevas.NTSRepositoryItemText = Nothing
        Me.omo_flevas.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.omo_flevas.OptionsFilter.AllowFilter = False
        Me.omo_flevas.Visible = True
        Me.omo_flevas.VisibleIndex = 19
        '
        'omo_abband
        '
        Me.omo_abband.AppearanceCell.Options.UseBackColor = True
        Me.omo_abband.AppearanceCell.Options.UseTextOptions = True
        Me.omo_abband.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.omo_abband.Caption = "Rifiutato"
        Me.omo_abband.Enabled = True
        Me.omo_abband.FieldName = "omo_abband"
        Me.omo_abband.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.omo_abband.Name = "omo_abband"
        Me.omo_abband.NTSRepositoryComboBox = Nothing
        Me.omo_abband.NTSRepositoryItemCheck = Nothing
        Me.omo_abband.NTSRepositoryItemMemo = Nothing
        Me.omo_abband.NTSRepositoryItemText = Nothing
        Me.omo_abband.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.omo_abband.OptionsFilter.AllowFilter = False
        Me.omo_abband.Visible = True
        Me.omo_abband.VisibleIndex = 20
        '
        'otd_chiuso
        '
        Me.otd_chiuso.AppearanceCell.Options.UseBackColor = True
        Me.otd_chiuso.AppearanceCell.Options.UseTextOptions = True
        Me.otd_chiuso.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.otd_chiuso.Caption = "Chiuso"
        Me.otd_chiuso.Enabled = True
        Me.otd_chiuso.FieldName = "otd_chiuso"
        Me.otd_chiuso.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.otd_chiuso.Name = "otd_chiuso"
        Me.otd_chiuso.NTSRepositoryComboBox = Nothing
        Me.otd_chiuso.NTSRepositoryItemCheck = Nothing
        Me.otd_chiuso.NTSRepositoryItemMemo = Nothing
        Me.otd_chiuso.NTSRepositoryItemText = Nothing
        Me.otd_chiuso.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.otd_chiuso.OptionsFilter.AllowFilter = False
        Me.otd_chiuso.Visible = True
        Me.otd_chiuso.VisibleIndex = 21
        '
        'otd_annull
        '
        Me.otd_annull.AppearanceCell.Options.UseBackColor = True
        Me.otd_annull.AppearanceCell.Options.UseTextOptions = True
        Me.otd_annull.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.otd_annull.Caption = "Annullato"
        Me.otd_annull.Enabled = True
        Me.otd_annull.FieldName = "otd_annull"
        Me.otd_annull.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.otd_annull.Name = "otd_annull"
        Me.otd_annull.NTSRepositoryComboBox = Nothing
        Me.otd_annull.NTSRepositoryItemCheck = Nothing
        Me.otd_annull.NTSRepositoryItemMemo = Nothing
        Me.otd_annull.NTSRepositoryItemText = Nothing
        Me.otd_annull.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.otd_annull.OptionsFilter.AllowFilter = False
        Me.otd_annull.Visible = True
        Me.otd_annull.VisibleIndex = 22
        '
        'otd_tipobf
        '
        Me.otd_tipobf.AppearanceCell.Options.UseBackColor = True
        Me.otd_tipobf.AppearanceCell.Options.UseTextOptions = True
        Me.otd_tipobf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.otd_tipobf.Caption = "Tipo BF"
        Me.otd_tipobf.Enabled = True
        Me.otd_tipobf.FieldName = "otd_tipobf"
        Me.otd_tipobf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.otd_tipobf.Name = "otd_tipobf"
        Me.otd_tipobf.NTSRepositoryComboBox = Nothing
        Me.otd_tipobf.NTSRepositoryItemCheck = Nothing
        Me.otd_tipobf.NTSRepositoryItemMemo = Nothing
        Me.otd_tipobf.NTSRepositoryItemText = Nothing
        Me.otd_tipobf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.otd_tipobf.OptionsFilter.AllowFilter = False
        Me.otd_tipobf.Visible = True
        Me.otd_tipobf.VisibleIndex = 23
        '
        'oxx_tipobf
        '
        Me.oxx_tipobf.AppearanceCell.Options.UseBackColor = True
        Me.oxx_tipobf.AppearanceCell.Options.UseTextOptions = True
        Me.oxx_tipobf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.oxx_tipobf.Caption = "Descr. tipo BF"
        Me.oxx_tipobf.Enabled = True
        Me.oxx_tipobf.FieldName = "oxx_tipobf"
        Me.oxx_tipobf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.oxx_tipobf.Name = "oxx_tipobf"
        Me.oxx_tipobf.NTSRepositoryComboBox = Nothing
        Me.oxx_tipobf.NTSRepositoryItemCheck = Nothing
        Me.oxx_tipobf.NTSRepositoryItemMemo = Nothing
        Me.oxx_tipobf.NTSRepositoryItemText = Nothing
        Me.oxx_tipobf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.oxx_tipobf.OptionsFilter.AllowFilter = False
        Me.oxx_tipobf.Visible = True
        Me.oxx_tipobf.VisibleIndex = 24
        '
        'otd_datord
        '
        Me.otd_datord.AppearanceCell.Options.UseBackColor = True
        Me.otd_datord.AppearanceCell.Options.UseTextOptions = True
        Me.otd_datord.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.otd_datord.Caption = "Data ord."
        Me.otd_datord.Enabled = True
        Me.otd_datord.FieldName = "otd_datord"
        Me.otd_datord.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.otd_datord.Name = "otd_datord"
        Me.otd_datord.NTSRepositoryComboBox = Nothing
        Me.otd_datord.NTSRepositoryItemCheck = Nothing
        Me.otd_datord.NTSRepositoryItemMemo = Nothing
        Me.otd_datord.NTSRepositoryItemText = Nothing
        Me.otd_datord.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.otd_datord.OptionsFilter.AllowFilter = False
        Me.otd_datord.Visible = True
        Me.otd_datord.VisibleIndex = 25
        '
        'omo_valore
        '
        Me.omo_valore.AppearanceCell.Options.UseBackColor = True
        Me.omo_valore.AppearanceCell.Options.UseTextOptions = True
        Me.omo_valore.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.omo_valore.Caption = "Valore"
        Me.omo_valore.Enabled = True
        Me.omo_valore.FieldName = "omo_valore"
        Me.omo_valore.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.omo_valore.Name = "omo_valore"
        Me.omo_valore.NTSRepositoryComboBox = Nothing
        Me.omo_valore.NTSRepositoryItemCheck = Nothing
        Me.omo_valore.NTSRepositoryItemMemo = Nothing
        Me.omo_valore.NTSRepositoryItemText = Nothing
        Me.omo_valore.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.omo_valore.OptionsFilter.AllowFilter = False
        Me.omo_valore.Visible = True
        Me.omo_valore.VisibleIndex = 26
        '
        'omo_datconf
        '
        Me.omo_datconf.AppearanceCell.Options.UseBackColor = True
        Me.omo_datconf.AppearanceCell.Options.UseTextOptions = True
        Me.omo_datconf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.omo_datconf.Caption = "Data conferma"
        Me.omo_datconf.Enabled = True
        Me.omo_datconf.FieldName = "omo_datconf"
        Me.omo_datconf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.omo_datconf.Name = "omo_datconf"
        Me.omo_datconf.NTSRepositoryComboBox = Nothing
        Me.omo_datconf.NTSRepositoryItemCheck = Nothing
        Me.omo_datconf.NTSRepositoryItemMemo = Nothing
        Me.omo_datconf.NTSRepositoryItemText = Nothing
        Me.omo_datconf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.omo_datconf.OptionsFilter.AllowFilter = False
        Me.omo_datconf.Visible = True
        Me.omo_datconf.VisibleIndex = 27
        '
        'omo_prezzo
        '
        Me.omo_prezzo.AppearanceCell.Options.UseBackColor = True
        Me.omo_prezzo.AppearanceCell.Options.UseTextOptions = True
        Me.omo_prezzo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.omo_prezzo.Caption = "Prezzo"
        Me.omo_prezzo.Enabled = True
        Me.omo_prezzo.FieldName = "omo_prezzo"
        Me.omo_prezzo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.omo_prezzo.Name = "omo_prezzo"
        Me.omo_prezzo.NTSRepositoryComboBox = Nothing
        Me.omo_prezzo.NTSRepositoryItemCheck = Nothing
        Me.omo_prezzo.NTSRepositoryItemMemo = Nothing
        Me.omo_prezzo.NTSRepositoryItemText = Nothing
        Me.omo_prezzo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.omo_prezzo.OptionsFilter.AllowFilter = False
        Me.omo_prezzo.Visible = True
        Me.omo_prezzo.VisibleIndex = 28
        '
        'omo_scont1
        '
        Me.omo_scont1.AppearanceCell.Options.UseBackColor = True
        Me.omo_scont1.AppearanceCell.Options.UseTextOptions = True
        Me.omo_scont1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.omo_scont1.Caption = "Sc. 1"
        Me.omo_scont1.Enabled = True
        Me.omo_scont1.FieldName = "omo_scont1"
        Me.omo_scont1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.omo_scont1.Name = "omo_scont1"
        Me.omo_scont1.NTSRepositoryComboBox = Nothing
        Me.omo_scont1.NTSRepositoryItemCheck = Nothing
        Me.omo_scont1.NTSRepositoryItemMemo = Nothing
        Me.omo_scont1.NTSRepositoryItemText = Nothing
        Me.omo_scont1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.omo_scont1.OptionsFilter.AllowFilter = False
        Me.omo_scont1.Visible = True
        Me.omo_scont1.VisibleIndex = 29
        '
        'omo_scont2
        '
        Me.omo_scont2.AppearanceCell.Options.UseBackColor = True
        Me.omo_scont2.AppearanceCell.Options.UseTextOptions = True
        Me.omo_scont2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.omo_scont2.Caption = "Sc. 2"
        Me.omo_scont2.Enabled = True
        Me.omo_scont2.FieldName = "omo_scont2"
        Me.omo_scont2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.omo_scont2.Name = "omo_scont2"
        Me.omo_scont2.NTSRepositoryComboBox = Nothing
        Me.omo_scont2.NTSRepositoryItemCheck = Nothing
        Me.omo_scont2.NTSRepositoryItemMemo = Nothing
        Me.omo_scont2.NTSRepositoryItemText = Nothing
        Me.omo_scont2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.omo_scont2.OptionsFilter.AllowFilter = False
        Me.omo_scont2.Visible = True
        Me.omo_scont2.VisibleIndex = 30
        '
        'omo_scont3
        '
        Me.omo_scont3.AppearanceCell.Options.UseBackColor = True
        Me.omo_scont3.AppearanceCell.Options.UseTextOptions = True
        Me.omo_scont3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.omo_scont3.Caption = "Sc. 3"
        Me.omo_scont3.Enabled = True
        Me.omo_scont3.FieldName = "omo_scont3"
        Me.omo_scont3.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.omo_scont3.Name = "omo_scont3"
        Me.omo_scont3.NTSRepositoryComboBox = Nothing
        Me.omo_scont3.NTSRepositoryItemCheck = Nothing
        Me.omo_scont3.NTSRepositoryItemMemo = Nothing
        Me.omo_scont3.NTSRepositoryItemText = Nothing
        Me.omo_scont3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.omo_scont3.OptionsFilter.AllowFilter = False
        Me.omo_scont3.Visible = True
        Me.omo_scont3.VisibleIndex = 31
        '
        'otd_opnomeinc
        '
        Me.otd_opnomeinc.AppearanceCell.Options.UseBackColor = True
        Me.otd_opnomeinc.AppearanceCell.Options.UseTextOptions = True
        Me.otd_opnomeinc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.otd_opnomeinc.Caption = "Operatore inc."
        Me.otd_opnomeinc.Enabled = True
        Me.otd_opnomeinc.FieldName = "otd_opnomeinc"
        Me.otd_opnomeinc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.otd_opnomeinc.Name = "otd_opnomeinc"
        Me.otd_opnomeinc.NTSRepositoryComboBox = Nothing
        Me.otd_opnomeinc.NTSRepositoryItemCheck = Nothing
        Me.otd_opnomeinc.NTSRepositoryItemMemo = Nothing
        Me.otd_opnomeinc.NTSRepositoryItemText = Nothing
        Me.otd_opnomeinc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.otd_opnomeinc.OptionsFilter.AllowFilter = False
        Me.otd_opnomeinc.Visible = True
        Me.otd_opnomeinc.VisibleIndex = 32
        '
        'otd_note
        '
        Me.otd_note.AppearanceCell.Options.UseBackColor = True
        Me.otd_note.AppearanceCell.Options.UseTextOptions = True
        Me.otd_note.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.otd_note.Caption = "Note offerta"
        Me.otd_note.Enabled = True
        Me.otd_note.FieldName = "otd_note"
        Me.otd_note.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.otd_note.Name = "otd_note"
        Me.otd_note.NTSRepositoryComboBox = Nothing
        Me.otd_note.NTSRepositoryItemCheck = Nothing

    End Sub

#End Region

End Class
