Imports SytaVan.CLN__STD
Imports SytaVan.CLS_ADDIZ
Imports SytaVan.CLS_STAMPDOC
Imports SytaVan.CLS_LANG
Imports SytaVan.CLS__CONFIG
Imports SytaVan.CLS_ORDINI


Partial Public Class FRMDKKONS_F
    Inherits FRM__CHIL

    Private Sub InitializeComponentPart3()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMDKKONS_F))
        '
        'xx_ordqtares
        '
        Me.xx_ordqtares.AppearanceCell.Options.UseTextOptions = True
        Me.xx_ordqtares.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.xx_ordqtares.VisibleIndex = 11
        '
        'mo_unmis
        '
        Me.mo_unmis.AppearanceCell.Options.UseBackColor = True
        Me.mo_unmis.AppearanceCell.Options.UseTextOptions = True
        Me.mo_unmis.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.mo_unmis.VisibleIndex = 12
        '
        'mo_colli
        '
        Me.mo_colli.AppearanceCell.Options.UseBackColor = True
        Me.mo_colli.AppearanceCell.Options.UseTextOptions = True
        Me.mo_colli.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.mo_colli.VisibleIndex = 13
        '
        'mo_ump
        '
        Me.mo_ump.AppearanceCell.Options.UseBackColor = True
        Me.mo_ump.AppearanceCell.Options.UseTextOptions = True
        Me.mo_ump.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.mo_ump.VisibleIndex = 14
        '
        'mo_quant
        '
        Me.mo_quant.AppearanceCell.Options.UseBackColor = True
        Me.mo_quant.AppearanceCell.Options.UseTextOptions = True
        Me.mo_quant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.mo_quant.VisibleIndex = 15
        '
        'xx_ordprznet
        '
        Me.xx_ordprznet.AppearanceCell.Options.UseBackColor = True
        Me.xx_ordprznet.AppearanceCell.Options.UseTextOptions = True
        Me.xx_ordprznet.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.xx_ordprznet.VisibleIndex = 16
        '
        'mo_quaeva
        '
        Me.mo_quaeva.AppearanceCell.Options.UseBackColor = True
        Me.mo_quaeva.AppearanceCell.Options.UseTextOptions = True
        Me.mo_quaeva.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.mo_quaeva.VisibleIndex = 17
        '
        'mo_flevas
        '
        Me.mo_flevas.AppearanceCell.Options.UseBackColor = True
        Me.mo_flevas.AppearanceCell.Options.UseTextOptions = True
        Me.mo_flevas.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mo_flevas.Caption = "Evaso"
        Me.mo_flevas.Enabled = True
        Me.mo_flevas.FieldName = "mo_flevas"
        Me.mo_flevas.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_flevas.Name = "mo_flevas"
        Me.mo_flevas.NTSRepositoryComboBox = Nothing
        Me.mo_flevas.NTSRepositoryItemCheck = Nothing
        Me.mo_flevas.NTSRepositoryItemMemo = Nothing
        Me.mo_flevas.NTSRepositoryItemText = Nothing
        Me.mo_flevas.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.mo_flevas.OptionsFilter.AllowFilter = False
        Me.mo_flevas.Visible = True
        Me.mo_flevas.VisibleIndex = 18
        '
        'td_tipobf
        '
        Me.td_tipobf.AppearanceCell.Options.UseBackColor = True
        Me.td_tipobf.AppearanceCell.Options.UseTextOptions = True
        Me.td_tipobf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.td_tipobf.Caption = "Tipo BF"
        Me.td_tipobf.Enabled = True
        Me.td_tipobf.FieldName = "td_tipobf"
        Me.td_tipobf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_tipobf.Name = "td_tipobf"
        Me.td_tipobf.NTSRepositoryComboBox = Nothing
        Me.td_tipobf.NTSRepositoryItemCheck = Nothing
        Me.td_tipobf.NTSRepositoryItemMemo = Nothing
        Me.td_tipobf.NTSRepositoryItemText = Nothing
        Me.td_tipobf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_tipobf.OptionsFilter.AllowFilter = False
        Me.td_tipobf.Visible = True
        Me.td_tipobf.VisibleIndex = 19
        '
        'xx_tipobf
        '
        Me.xx_tipobf.AppearanceCell.Options.UseBackColor = True
        Me.xx_tipobf.AppearanceCell.Options.UseTextOptions = True
        Me.xx_tipobf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_tipobf.Caption = "Descr. tipo BF"
        Me.xx_tipobf.Enabled = True
        Me.xx_tipobf.FieldName = "xx_tipobf"
        Me.xx_tipobf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_tipobf.Name = "xx_tipobf"
        Me.xx_tipobf.NTSRepositoryComboBox = Nothing
        Me.xx_tipobf.NTSRepositoryItemCheck = Nothing
        Me.xx_tipobf.NTSRepositoryItemMemo = Nothing
        Me.xx_tipobf.NTSRepositoryItemText = Nothing
        Me.xx_tipobf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_tipobf.OptionsFilter.AllowFilter = False
        Me.xx_tipobf.Visible = True
        Me.xx_tipobf.VisibleIndex = 20
        '
        'td_datord
        '
        Me.td_datord.AppearanceCell.Options.UseBackColor = True
        Me.td_datord.AppearanceCell.Options.UseTextOptions = True
        Me.td_datord.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.td_datord.Caption = "Data ord."
        Me.td_datord.Enabled = True
        Me.td_datord.FieldName = "td_datord"
        Me.td_datord.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_datord.Name = "td_datord"
        Me.td_datord.NTSRepositoryComboBox = Nothing
        Me.td_datord.NTSRepositoryItemCheck = Nothing
        Me.td_datord.NTSRepositoryItemMemo = Nothing
        Me.td_datord.NTSRepositoryItemText = Nothing
        Me.td_datord.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_datord.OptionsFilter.AllowFilter = False
        Me.td_datord.Visible = True
        Me.td_datord.VisibleIndex = 21
        '
        'mo_valore
        '
        Me.mo_valore.AppearanceCell.Options.UseBackColor = True
        Me.mo_valore.AppearanceCell.Options.UseTextOptions = True
        Me.mo_valore.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mo_valore.Caption = "Valore resid."
        Me.mo_valore.Enabled = True
        Me.mo_valore.FieldName = "mo_valore"
        Me.mo_valore.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_valore.Name = "mo_valore"
        Me.mo_valore.NTSRepositoryComboBox = Nothing
        Me.mo_valore.NTSRepositoryItemCheck = Nothing
        Me.mo_valore.NTSRepositoryItemMemo = Nothing
        Me.mo_valore.NTSRepositoryItemText = Nothing
        Me.mo_valore.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.mo_valore.OptionsFilter.AllowFilter = False
        Me.mo_valore.Visible = True
        Me.mo_valore.VisibleIndex = 22
        '
        'mo_valoremm
        '
        Me.mo_valoremm.AppearanceCell.Options.UseBackColor = True
        Me.mo_valoremm.AppearanceCell.Options.UseTextOptions = True
        Me.mo_valoremm.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mo_valoremm.Caption = "Valore orig."
        Me.mo_valoremm.Enabled = True
        Me.mo_valoremm.FieldName = "mo_valoremm"
        Me.mo_valoremm.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_valoremm.Name = "mo_valoremm"
        Me.mo_valoremm.NTSRepositoryComboBox = Nothing
        Me.mo_valoremm.NTSRepositoryItemCheck = Nothing
        Me.mo_valoremm.NTSRepositoryItemMemo = Nothing
        Me.mo_valoremm.NTSRepositoryItemText = Nothing
        Me.mo_valoremm.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.mo_valoremm.OptionsFilter.AllowFilter = False
        Me.mo_valoremm.Visible = True
        Me.mo_valoremm.VisibleIndex = 23
        '
        'mo_prezzo
        '
        Me.mo_prezzo.AppearanceCell.Options.UseBackColor = True
        Me.mo_prezzo.AppearanceCell.Options.UseTextOptions = True
        Me.mo_prezzo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mo_prezzo.Caption = "Prezzo"
        Me.mo_prezzo.Enabled = True
        Me.mo_prezzo.FieldName = "mo_prezzo"
        Me.mo_prezzo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_prezzo.Name = "mo_prezzo"
        Me.mo_prezzo.NTSRepositoryComboBox = Nothing
        Me.mo_prezzo.NTSRepositoryItemCheck = Nothing
        Me.mo_prezzo.NTSRepositoryItemMemo = Nothing
        Me.mo_prezzo.NTSRepositoryItemText = Nothing
        Me.mo_prezzo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.mo_prezzo.OptionsFilter.AllowFilter = False
        Me.mo_prezzo.Visible = True
        Me.mo_prezzo.VisibleIndex = 24
        '
        'mo_scont1
        '
        Me.mo_scont1.AppearanceCell.Options.UseBackColor = True
        Me.mo_scont1.AppearanceCell.Options.UseTextOptions = True
        Me.mo_scont1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mo_scont1.Caption = "Sc. 1"
        Me.mo_scont1.Enabled = True
        Me.mo_scont1.FieldName = "mo_scont1"
        Me.mo_scont1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_scont1.Name = "mo_scont1"
        Me.mo_scont1.NTSRepositoryComboBox = Nothing
        Me.mo_scont1.NTSRepositoryItemCheck = Nothing
        Me.mo_scont1.NTSRepositoryItemMemo = Nothing
        Me.mo_scont1.NTSRepositoryItemText = Nothing
        Me.mo_scont1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.mo_scont1.OptionsFilter.AllowFilter = False
        Me.mo_scont1.Visible = True
        Me.mo_scont1.VisibleIndex = 25
        '
        'mo_scont2
        '
        Me.mo_scont2.AppearanceCell.Options.UseBackColor = True
        Me.mo_scont2.AppearanceCell.Options.UseTextOptions = True
        Me.mo_scont2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mo_scont2.Caption = "Sc. 2"
        Me.mo_scont2.Enabled = True
        Me.mo_scont2.FieldName = "mo_scont2"
        Me.mo_scont2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_scont2.Name = "mo_scont2"
        Me.mo_scont2.NTSRepositoryComboBox = Nothing
        Me.mo_scont2.NTSRepositoryItemCheck = Nothing
        Me.mo_scont2.NTSRepositoryItemMemo = Nothing
        Me.mo_scont2.NTSRepositoryItemText = Nothing
        Me.mo_scont2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.mo_scont2.OptionsFilter.AllowFilter = False
        Me.mo_scont2.Visible = True
        Me.mo_scont2.VisibleIndex = 26
        '
        'mo_magaz
        '
        Me.mo_magaz.AppearanceCell.Options.UseBackColor = True
        Me.mo_magaz.AppearanceCell.Options.UseTextOptions = True
        Me.mo_magaz.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mo_magaz.Caption = "Magaz."
        Me.mo_magaz.Enabled = True
        Me.mo_magaz.FieldName = "mo_magaz"
        Me.mo_magaz.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_magaz.Name = "mo_magaz"
        Me.mo_magaz.NTSRepositoryComboBox = Nothing
        Me.mo_magaz.NTSRepositoryItemCheck = Nothing
        Me.mo_magaz.NTSRepositoryItemMemo = Nothing
        Me.mo_magaz.NTSRepositoryItemText = Nothing
        Me.mo_magaz.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.mo_magaz.OptionsFilter.AllowFilter = False
        Me.mo_magaz.Visible = True
        Me.mo_magaz.VisibleIndex = 27
        '
        'xx_ordmagaz
        '
        Me.xx_ordmagaz.AppearanceCell.Options.UseBackColor = True
        Me.xx_ordmagaz.AppearanceCell.Options.UseTextOptions = True
        Me.xx_ordmagaz.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_ordmagaz.Caption = "Descr. magaz."
        Me.xx_ordmagaz.Enabled = True
        Me.xx_ordmagaz.FieldName = "xx_ordmagaz"
        Me.xx_ordmagaz.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_ordmagaz.Name = "xx_ordmagaz"
        Me.xx_ordmagaz.NTSRepositoryComboBox = Nothing
        Me.xx_ordmagaz.NTSRepositoryItemCheck = Nothing
        Me.xx_ordmagaz.NTSRepositoryItemMemo = Nothing
        Me.xx_ordmagaz.NTSRepositoryItemText = Nothing
        Me.xx_ordmagaz.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_ordmagaz.OptionsFilter.AllowFilter = False
        Me.xx_ordmagaz.Visible = True
        Me.xx_ordmagaz.VisibleIndex = 28
        '
        'mo_magaz2
        '
        Me.mo_magaz2.AppearanceCell.Options.UseBackColor = True
        Me.mo_magaz2.AppearanceCell.Options.UseTextOptions = True
        Me.mo_magaz2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mo_magaz2.Caption = "Magaz. 2"
        Me.mo_magaz2.Enabled = True
        Me.mo_magaz2.FieldName = "mo_magaz2"
        Me.mo_magaz2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_magaz2.Name = "mo_magaz2"
        Me.mo_magaz2.NTSRepositoryComboBox = Nothing
        Me.mo_magaz2.NTSRepositoryItemCheck = Nothing
        Me.mo_magaz2.NTSRepositoryItemMemo = Nothing
        Me.mo_magaz2.NTSRepositoryItemText = Nothing
        Me.mo_magaz2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.mo_magaz2.OptionsFilter.AllowFilter = False
        Me.mo_magaz2.Visible = True
        Me.mo_magaz2.VisibleIndex = 29
        '
        'xx_ordesist
        '
        Me.xx_ordesist.AppearanceCell.Options.UseBackColor = True
        Me.xx_ordesist.AppearanceCell.Options.UseTextOptions = True
        Me.xx_ordesist.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_ordesist.Caption = "Esistenza"
        Me.xx_ordesist.Enabled = True
        Me.xx_ordesist.FieldName = "xx_ordesist"
        Me.xx_ordesist.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_ordesist.Name = "xx_ordesist"
        Me.xx_ordesist.NTSRepositoryComboBox = Nothing
        Me.xx_ordesist.NTSRepositoryItemCheck = Nothing
        Me.xx_ordesist.NTSRepositoryItemMemo = Nothing
        Me.xx_ordesist.NTSRepositoryItemText = Nothing
        Me.xx_ordesist.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_ordesist.OptionsFilter.AllowFilter = False
        Me.xx_ordesist.Visible = True
        Me.xx_ordesist.VisibleIndex = 30
        '
        'xx_orddispnetta
        '
        Me.xx_orddispnetta.AppearanceCell.Options.UseBackColor = True
        Me.xx_orddispnetta.AppearanceCell.Options.UseTextOptions = True
        Me.xx_orddispnetta.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_orddispnetta.Caption = "Dispon. netta"
        Me.xx_orddispnetta.Enabled = True
        Me.xx_orddispnetta.FieldName = "xx_orddispnetta"
        Me.xx_orddispnetta.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_orddispnetta.Name = "xx_orddispnetta"
        Me.xx_orddispnetta.NTSRepositoryComboBox = Nothing
        Me.xx_orddispnetta.NTSRepositoryItemCheck = Nothing
        Me.xx_orddispnetta.NTSRepositoryItemMemo = Nothing
        Me.xx_orddispnetta.NTSRepositoryItemText = Nothing
        Me.xx_orddispnetta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_orddispnetta.OptionsFilter.AllowFilter = False
        Me.xx_orddispnetta.Visible = True
        Me.xx_orddispnetta.VisibleIndex = 31
        '
        'pnOrdiniTop
        '
        Me.pnOrdiniTop.AllowDrop = True
        Me.pnOrdiniTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnOrdiniTop.Appearance.Options.UseBackColor = True
        Me.pnOrdiniTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnOrdiniTop.Controls.Add(Me.cmdRicarica2)
        Me.pnOrdiniTop.Controls.Add(Me.cmdOrdFiltroCorr)
        Me.pnOrdiniTop.Controls.Add(Me.lbOrdPosiz)
        Me.pnOrdiniTop.Controls.Add(Me.cmdOrdSucc)
        Me.pnOrdiniTop.Controls.Add(Me.cmdOrdPrec)
        Me.pnOrdiniTop.Controls.Add(Me.cmdOrdSelez)
        Me.pnOrdiniTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnOrdiniTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnOrdiniTop.Location = New System.Drawing.Point(0, 0)
        Me.pnOrdiniTop.Name = "pnOrdiniTop"
        Me.pnOrdiniTop.NTSActiveTrasparency = True
        Me.pnOrdiniTop.Size = New System.Drawing.Size(783, 35)
        Me.pnOrdiniTop.TabIndex = 0
        Me.pnOrdiniTop.Text = "NtsPanel1"
        '
        'cmdRicarica2
        '
        Me.cmdRicarica2.Image = CType(resources.GetObject("cmdRicarica2.Image"), System.Drawing.Image)
        Me.cmdRicarica2.ImageText = ""
        Me.cmdRicarica2.Location = New System.Drawing.Point(377, 6)
        Me.cmdRicarica2.Name = "cmdRicarica2"
        Me.cmdRicarica2.Size = New System.Drawing.Size(28, 23)
        Me.cmdRicarica2.TabIndex = 52
        Me.cmdRicarica2.ToolTip = "Ricarica griglia"
        '
        'cmdOrdFiltroCorr
        '
        Me.cmdOrdFiltroCorr.ImageText = ""
        Me.cmdOrdFiltroCorr.Location = New System.Drawing.Point(8, 6)
        Me.cmdOrdFiltroCorr.Name = "cmdOrdFiltroCorr"
        Me.cmdOrdFiltroCorr.Size = New System.Drawing.Size(63, 23)
        Me.cmdOrdFiltroCorr.TabIndex = 49
        Me.cmdOrdFiltroCorr.Text = "Filtro corr."
        '
        'lbOrdPosiz
        '
        Me.lbOrdPosiz.BackColor = System.Drawing.Color.Transparent
        Me.lbOrdPosiz.Location = New System.Drawing.Point(147, 11)
        Me.lbOrdPosiz.Name = "lbOrdPosiz"
        Me.lbOrdPosiz.NTSDbField = ""
        Me.lbOrdPosiz.Size = New System.Drawing.Size(37, 13)
        Me.lbOrdPosiz.TabIndex = 47
        Me.lbOrdPosiz.Text = "0/0"
        Me.lbOrdPosiz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbOrdPosiz.Tooltip = ""
        Me.lbOrdPosiz.UseMnemonic = False
        '
        'cmdOrdSucc
        '
        Me.cmdOrdSucc.ImageText = ""
        Me.cmdOrdSucc.Location = New System.Drawing.Point(183, 6)
        Me.cmdOrdSucc.Name = "cmdOrdSucc"
        Me.cmdOrdSucc.Size = New System.Drawing.Size(69, 23)
        Me.cmdOrdSucc.TabIndex = 37
        Me.cmdOrdSucc.Text = "Successivo"
        '
        'cmdOrdPrec
        '
        Me.cmdOrdPrec.ImageText = ""
        Me.cmdOrdPrec.Location = New System.Drawing.Point(77, 6)
        Me.cmdOrdPrec.Name = "cmdOrdPrec"
        Me.cmdOrdPrec.Size = New System.Drawing.Size(71, 23)
        Me.cmdOrdPrec.TabIndex = 36
        Me.cmdOrdPrec.Text = "Precedente"
        '
        'cmdOrdSelez
        '
        Me.cmdOrdSelez.ImageText = ""
        Me.cmdOrdSelez.Location = New System.Drawing.Point(258, 6)
        Me.cmdOrdSelez.Name = "cmdOrdSelez"
        Me.cmdOrdSelez.Size = New System.Drawing.Size(113, 23)
        Me.cmdOrdSelez.TabIndex = 35
        Me.cmdOrdSelez.Text = "Seleziona"
        '
        'NtsTabPage3
        '
        Me.NtsTabPage3.AllowDrop = True
        Me.NtsTabPage3.Controls.Add(Me.pnDati5)
        Me.NtsTabPage3.Enable = True
        Me.NtsTabPage3.Name = "NtsTabPage3"
        Me.NtsTabPage3.Size = New System.Drawing.Size(783, 340)
        Me.NtsTabPage3.Text = "Dati - &3"
        '
        'pnDati5
        '
        Me.pnDati5.AllowDrop = True
        Me.pnDati5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnDati5.Appearance.Options.UseBackColor = True
        Me.pnDati5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnDati5.Controls.Add(Me.pnArticoli)
        Me.pnDati5.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnDati5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDati5.Location = New System.Drawing.Point(0, 0)
        Me.pnDati5.Name = "pnDati5"
        Me.pnDati5.NTSActiveTrasparency = True
        Me.pnDati5.Size = New System.Drawing.Size(783, 340)
        Me.pnDati5.TabIndex = 2
        Me.pnDati5.Text = "NtsPanel2"
        '
        'pnArticoli
        '
        Me.pnArticoli.AllowDrop = True
        Me.pnArticoli.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnArticoli.Appearance.Options.UseBackColor = True
        Me.pnArticoli.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnArticoli.Controls.Add(Me.pnArticoliBottom)
        Me.pnArticoli.Controls.Add(Me.pnArticoliTop)
        Me.pnArticoli.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnArticoli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnArticoli.Location = New System.Drawing.Point(0, 0)
        Me.pnArticoli.Name = "pnArticoli"
        Me.pnArticoli.NTSActiveTrasparency = True
        Me.pnArticoli.Size = New System.Drawing.Size(783, 340)
        Me.pnArticoli.TabIndex = 2
        Me.pnArticoli.Text = "Articoli"
        '
        'pnArticoliBottom
        '
        Me.pnArticoliBottom.AllowDrop = True
        Me.pnArticoliBottom.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnArticoliBottom.Appearance.Options.UseBackColor = True
        Me.pnArticoliBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnArticoliBottom.Controls.Add(Me.grArti)
        Me.pnArticoliBottom.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnArticoliBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnArticoliBottom.Location = New System.Drawing.Point(0, 66)
        Me.pnArticoliBottom.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnArticoliBottom.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnArticoliBottom.Name = "pnArticoliBottom"
        Me.pnArticoliBottom.NTSActiveTrasparency = True
        Me.pnArticoliBottom.Size = New System.Drawing.Size(783, 274)
        Me.pnArticoliBottom.TabIndex = 1
        Me.pnArticoliBottom.Text = "NtsPanel2"
        '
        'grArti
        '
        Me.grArti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grArti.EmbeddedNavigator.Name = ""
        Me.grArti.Location = New System.Drawing.Point(0, 0)
        Me.grArti.MainView = Me.grvArti
        Me.grArti.Name = "grArti"
        Me.grArti.Size = New System.Drawing.Size(783, 274)
        Me.grArti.TabIndex = 0
        Me.grArti.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvArti})
        '
        'grvArti
        '
        Me.grvArti.ActiveFilterEnabled = False
        Me.grvArti.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.xx_asel, Me.xx_aqtaord, Me.xx_adatcons, Me.xx_aforn, Me.xx_adesforn, Me.ar_codart, Me.ar_descr, Me.ar_desint, Me.xx_magaz, Me.xx_desmaga, Me.xx_esist, Me.xx_ordin, Me.xx_impeg, Me.xx_dispon, Me.xx_disponnet, Me.xx_scomin, Me.xx_scomax, Me.ar_forn, Me.xx_forn})
        Me.grvArti.Enabled = True
        Me.grvArti.GridControl = Me.grArti
        Me.grvArti.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvArti.MinRowHeight = 14
        Me.grvArti.Name = "grvArti"
        Me.grvArti.NTSAllowDelete = True
        Me.grvArti.NTSAllowInsert = True
        Me.grvArti.NTSAllowUpdate = True
        Me.grvArti.NTSMenuContext = Nothing
        Me.grvArti.OptionsCustomization.AllowRowSizing = True
        Me.grvArti.OptionsFilter.AllowFilterEditor = False
        Me.grvArti.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvArti.OptionsNavigation.UseTabKey = False
        Me.grvArti.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvArti.OptionsView.ColumnAutoWidth = False
        Me.grvArti.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvArti.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvArti.OptionsView.ShowGroupPanel = False
        Me.grvArti.RowHeight = 14
        '
        'xx_asel
        '
        Me.xx_asel.AppearanceCell.Options.UseBackColor = True
        Me.xx_asel.AppearanceCell.Options.UseTextOptions = True
        Me.xx_asel.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_asel.Caption = "Selez."
        Me.xx_asel.Enabled = True
        Me.xx_asel.FieldName = "xx_asel"
        Me.xx_asel.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_asel.Name = "xx_asel"
        Me.xx_asel.NTSRepositoryComboBox = Nothing
        Me.xx_asel.NTSRepositoryItemCheck = Nothing
        Me.xx_asel.NTSRepositoryItemMemo = Nothing
        Me.xx_asel.NTSRepositoryItemText = Nothing
        Me.xx_asel.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_asel.OptionsFilter.AllowFilter = False
        Me.xx_asel.Visible = True
        Me.xx_asel.VisibleIndex = 0
        '
        'xx_aqtaord
        '
        Me.xx_aqtaord.AppearanceCell.Options.UseBackColor = True
        Me.xx_aqtaord.AppearanceCell.Options.UseTextOptions = True
        Me.xx_aqtaord.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_aqtaord.Caption = "Q.ta da ordin."
        Me.xx_aqtaord.Enabled = True
        Me.xx_aqtaord.FieldName = "xx_aqtaord"
        Me.xx_aqtaord.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_aqtaord.Name = "xx_aqtaord"
        Me.xx_aqtaord.NTSRepositoryComboBox = Nothing
        Me.xx_aqtaord.NTSRepositoryItemCheck = Nothing
        Me.xx_aqtaord.NTSRepositoryItemMemo = Nothing
        Me.xx_aqtaord.NTSRepositoryItemText = Nothing
        Me.xx_aqtaord.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_aqtaord.OptionsFilter.AllowFilter = False
        Me.xx_aqtaord.Visible = True
        Me.xx_aqtaord.VisibleIndex = 1
        '
        'xx_adatcons
        '
        Me.xx_adatcons.AppearanceCell.Options.UseBackColor = True
        Me.xx_adatcons.AppearanceCell.Options.UseTextOptions = True
        Me.xx_adatcons.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_adatcons.Caption = "Data cons."
        Me.xx_adatcons.Enabled = True
        Me.xx_adatcons.FieldName = "xx_adatcons"
        Me.xx_adatcons.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_adatcons.Name = "xx_adatcons"
        Me.xx_adatcons.NTSRepositoryComboBox = Nothing
        Me.xx_adatcons.NTSRepositoryItemCheck = Nothing
        Me.xx_adatcons.NTSRepositoryItemMemo = Nothing
        Me.xx_adatcons.NTSRepositoryItemText = Nothing
        Me.xx_adatcons.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_adatcons.OptionsFilter.AllowFilter = False
        Me.xx_adatcons.Visible = True
        Me.xx_adatcons.VisibleIndex = 2
        '
        'xx_aforn
        '
        Me.xx_aforn.AppearanceCell.Options.UseBackColor = True
        Me.xx_aforn.AppearanceCell.Options.UseTextOptions = True
        Me.xx_aforn.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_aforn.Caption = "Forn. ordine"
        Me.xx_aforn.Enabled = True
        Me.xx_aforn.FieldName = "xx_aforn"
        Me.xx_aforn.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_aforn.Name = "xx_aforn"
        Me.xx_aforn.NTSRepositoryComboBox = Nothing
        Me.xx_aforn.NTSRepositoryItemCheck = Nothing
        Me.xx_aforn.NTSRepositoryItemMemo = Nothing
        Me.xx_aforn.NTSRepositoryItemText = Nothing
        Me.xx_aforn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_aforn.OptionsFilter.AllowFilter = False
        Me.xx_aforn.Visible = True
        Me.xx_aforn.VisibleIndex = 3
        '
        'xx_adesforn
        '
        Me.xx_adesforn.AppearanceCell.Options.UseBackColor = True
        Me.xx_adesforn.AppearanceCell.Options.UseTextOptions = True
        Me.xx_adesforn.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_adesforn.Caption = "Descr. forn. ordine"
        Me.xx_adesforn.Enabled = True
        Me.xx_adesforn.FieldName = "xx_adesforn"
        Me.xx_adesforn.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_adesforn.Name = "xx_adesforn"
        Me.xx_adesforn.NTSRepositoryComboBox = Nothing
        Me.xx_adesforn.NTSRepositoryItemCheck = Nothing
        Me.xx_adesforn.NTSRepositoryItemMemo = Nothing
        Me.xx_adesforn.NTSRepositoryItemText = Nothing
        Me.xx_adesforn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_adesforn.OptionsFilter.AllowFilter = False
        Me.xx_adesforn.Visible = True
        Me.xx_adesforn.VisibleIndex = 4
        '
        'ar_codart
        '
        Me.ar_codart.AppearanceCell.Options.UseBackColor = True
        Me.ar_codart.AppearanceCell.Options.UseTextOptions = True
        Me.ar_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ar_codart.Caption = "Codice"
        Me.ar_codart.Enabled = True
        Me.ar_codart.FieldName = "ar_codart"
        Me.ar_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_codart.Name = "ar_codart"
        Me.ar_codart.NTSRepositoryComboBox = Nothing
        Me.ar_codart.NTSRepositoryItemCheck = Nothing
        Me.ar_codart.NTSRepositoryItemMemo = Nothing
        Me.ar_codart.NTSRepositoryItemText = Nothing
        Me.ar_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ar_codart.OptionsFilter.AllowFilter = False
        Me.ar_codart.Visible = True
        Me.ar_codart.VisibleIndex = 5
        '
        'ar_descr
        '
        Me.ar_descr.AppearanceCell.Options.UseBackColor = True
        Me.ar_descr.AppearanceCell.Options.UseTextOptions = True

    End Sub

End Class
