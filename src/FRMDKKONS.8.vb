Imports System.Data.OleDb
Imports SytaVan.CLN__STD
Imports System.Windows.Forms
Imports System.Math
Imports SytaVan.CLNkkons
Imports SytaVan.CLN_ZOOM
Partial Public Class FRMDKKONS
    Inherits SytaVan.FRM__CHIL
    Private Sub InitializeComponentPart5()
        '
        'xx_propfase
        '
        Me.xx_propfase.AppearanceCell.Options.UseBackColor = True
        Me.xx_propfase.AppearanceCell.Options.UseTextOptions = True
        Me.xx_propfase.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_propfase.Caption = "Descr. fase"
        Me.xx_propfase.Enabled = True
        Me.xx_propfase.FieldName = "xx_propfase"
        Me.xx_propfase.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_propfase.Name = "xx_propfase"
        Me.xx_propfase.NTSRepositoryComboBox = Nothing
        Me.xx_propfase.NTSRepositoryItemCheck = Nothing
        Me.xx_propfase.NTSRepositoryItemMemo = Nothing
        Me.xx_propfase.NTSRepositoryItemText = Nothing
        Me.xx_propfase.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_propfase.OptionsFilter.AllowFilter = False
        Me.xx_propfase.Visible = True
        Me.xx_propfase.VisibleIndex = 8
        '
        'ol_datcons
        '
        Me.ol_datcons.AppearanceCell.Options.UseBackColor = True
        Me.ol_datcons.AppearanceCell.Options.UseTextOptions = True
        Me.ol_datcons.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ol_datcons.Caption = "Data cons."
        Me.ol_datcons.Enabled = True
        Me.ol_datcons.FieldName = "ol_datcons"
        Me.ol_datcons.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ol_datcons.Name = "ol_datcons"
        Me.ol_datcons.NTSRepositoryComboBox = Nothing
        Me.ol_datcons.NTSRepositoryItemCheck = Nothing
        Me.ol_datcons.NTSRepositoryItemMemo = Nothing
        Me.ol_datcons.NTSRepositoryItemText = Nothing
        Me.ol_datcons.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ol_datcons.OptionsFilter.AllowFilter = False
        Me.ol_datcons.Visible = True
        Me.ol_datcons.VisibleIndex = 9
        '
        'ol_unmis
        '
        Me.ol_unmis.AppearanceCell.Options.UseBackColor = True
        Me.ol_unmis.AppearanceCell.Options.UseTextOptions = True
        Me.ol_unmis.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ol_unmis.Caption = "UM"
        Me.ol_unmis.Enabled = True
        Me.ol_unmis.FieldName = "ol_unmis"
        Me.ol_unmis.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ol_unmis.Name = "ol_unmis"
        Me.ol_unmis.NTSRepositoryComboBox = Nothing
        Me.ol_unmis.NTSRepositoryItemCheck = Nothing
        Me.ol_unmis.NTSRepositoryItemMemo = Nothing
        Me.ol_unmis.NTSRepositoryItemText = Nothing
        Me.ol_unmis.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ol_unmis.OptionsFilter.AllowFilter = False
        Me.ol_unmis.Visible = True
        Me.ol_unmis.VisibleIndex = 10
        '
        'ol_colli
        '
        Me.ol_colli.AppearanceCell.Options.UseBackColor = True
        Me.ol_colli.AppearanceCell.Options.UseTextOptions = True
        Me.ol_colli.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ol_colli.Caption = "Colli"
        Me.ol_colli.Enabled = True
        Me.ol_colli.FieldName = "ol_colli"
        Me.ol_colli.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ol_colli.Name = "ol_colli"
        Me.ol_colli.NTSRepositoryComboBox = Nothing
        Me.ol_colli.NTSRepositoryItemCheck = Nothing
        Me.ol_colli.NTSRepositoryItemMemo = Nothing
        Me.ol_colli.NTSRepositoryItemText = Nothing
        Me.ol_colli.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ol_colli.OptionsFilter.AllowFilter = False
        Me.ol_colli.Visible = True
        Me.ol_colli.VisibleIndex = 11
        '
        'ol_ump
        '
        Me.ol_ump.AppearanceCell.Options.UseBackColor = True
        Me.ol_ump.AppearanceCell.Options.UseTextOptions = True
        Me.ol_ump.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ol_ump.Caption = "UMP"
        Me.ol_ump.Enabled = True
        Me.ol_ump.FieldName = "ol_ump"
        Me.ol_ump.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ol_ump.Name = "ol_ump"
        Me.ol_ump.NTSRepositoryComboBox = Nothing
        Me.ol_ump.NTSRepositoryItemCheck = Nothing
        Me.ol_ump.NTSRepositoryItemMemo = Nothing
        Me.ol_ump.NTSRepositoryItemText = Nothing
        Me.ol_ump.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ol_ump.OptionsFilter.AllowFilter = False
        Me.ol_ump.Visible = True
        Me.ol_ump.VisibleIndex = 12
        '
        'ol_quant
        '
        Me.ol_quant.AppearanceCell.Options.UseBackColor = True
        Me.ol_quant.AppearanceCell.Options.UseTextOptions = True
        Me.ol_quant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ol_quant.Caption = "Q.ta"
        Me.ol_quant.Enabled = True
        Me.ol_quant.FieldName = "ol_quant"
        Me.ol_quant.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ol_quant.Name = "ol_quant"
        Me.ol_quant.NTSRepositoryComboBox = Nothing
        Me.ol_quant.NTSRepositoryItemCheck = Nothing
        Me.ol_quant.NTSRepositoryItemMemo = Nothing
        Me.ol_quant.NTSRepositoryItemText = Nothing
        Me.ol_quant.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ol_quant.OptionsFilter.AllowFilter = False
        Me.ol_quant.Visible = True
        Me.ol_quant.VisibleIndex = 13
        '
        'xx_propprznet
        '
        Me.xx_propprznet.AppearanceCell.Options.UseBackColor = True
        Me.xx_propprznet.AppearanceCell.Options.UseTextOptions = True
        Me.xx_propprznet.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_propprznet.Caption = "Prezzo netto"
        Me.xx_propprznet.Enabled = True
        Me.xx_propprznet.FieldName = "xx_propprznet"
        Me.xx_propprznet.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_propprznet.Name = "xx_propprznet"
        Me.xx_propprznet.NTSRepositoryComboBox = Nothing
        Me.xx_propprznet.NTSRepositoryItemCheck = Nothing
        Me.xx_propprznet.NTSRepositoryItemMemo = Nothing
        Me.xx_propprznet.NTSRepositoryItemText = Nothing
        Me.xx_propprznet.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_propprznet.OptionsFilter.AllowFilter = False
        Me.xx_propprznet.Visible = True
        Me.xx_propprznet.VisibleIndex = 14
        '
        'ol_stato
        '
        Me.ol_stato.AppearanceCell.Options.UseBackColor = True
        Me.ol_stato.AppearanceCell.Options.UseTextOptions = True
        Me.ol_stato.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ol_stato.Caption = "Stato riga"
        Me.ol_stato.Enabled = True
        Me.ol_stato.FieldName = "ol_stato"
        Me.ol_stato.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ol_stato.Name = "ol_stato"
        Me.ol_stato.NTSRepositoryComboBox = Nothing
        Me.ol_stato.NTSRepositoryItemCheck = Nothing
        Me.ol_stato.NTSRepositoryItemMemo = Nothing
        Me.ol_stato.NTSRepositoryItemText = Nothing
        Me.ol_stato.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ol_stato.OptionsFilter.AllowFilter = False
        Me.ol_stato.Visible = True
        Me.ol_stato.VisibleIndex = 15
        '
        'ol_valore
        '
        Me.ol_valore.AppearanceCell.Options.UseBackColor = True
        Me.ol_valore.AppearanceCell.Options.UseTextOptions = True
        Me.ol_valore.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ol_valore.Caption = "Valore"
        Me.ol_valore.Enabled = True
        Me.ol_valore.FieldName = "ol_valore"
        Me.ol_valore.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ol_valore.Name = "ol_valore"
        Me.ol_valore.NTSRepositoryComboBox = Nothing
        Me.ol_valore.NTSRepositoryItemCheck = Nothing
        Me.ol_valore.NTSRepositoryItemMemo = Nothing
        Me.ol_valore.NTSRepositoryItemText = Nothing
        Me.ol_valore.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ol_valore.OptionsFilter.AllowFilter = False
        Me.ol_valore.Visible = True
        Me.ol_valore.VisibleIndex = 16
        '
        'ol_prezzo
        '
        Me.ol_prezzo.AppearanceCell.Options.UseBackColor = True
        Me.ol_prezzo.AppearanceCell.Options.UseTextOptions = True
        Me.ol_prezzo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ol_prezzo.Caption = "Prezzo"
        Me.ol_prezzo.Enabled = True
        Me.ol_prezzo.FieldName = "ol_prezzo"
        Me.ol_prezzo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ol_prezzo.Name = "ol_prezzo"
        Me.ol_prezzo.NTSRepositoryComboBox = Nothing
        Me.ol_prezzo.NTSRepositoryItemCheck = Nothing
        Me.ol_prezzo.NTSRepositoryItemMemo = Nothing
        Me.ol_prezzo.NTSRepositoryItemText = Nothing
        Me.ol_prezzo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ol_prezzo.OptionsFilter.AllowFilter = False
        Me.ol_prezzo.Visible = True
        Me.ol_prezzo.VisibleIndex = 17
        '
        'ol_scont1
        '
        Me.ol_scont1.AppearanceCell.Options.UseBackColor = True
        Me.ol_scont1.AppearanceCell.Options.UseTextOptions = True
        Me.ol_scont1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ol_scont1.Caption = "Sc. 1"
        Me.ol_scont1.Enabled = True
        Me.ol_scont1.FieldName = "ol_scont1"
        Me.ol_scont1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ol_scont1.Name = "ol_scont1"
        Me.ol_scont1.NTSRepositoryComboBox = Nothing
        Me.ol_scont1.NTSRepositoryItemCheck = Nothing
        Me.ol_scont1.NTSRepositoryItemMemo = Nothing
        Me.ol_scont1.NTSRepositoryItemText = Nothing
        Me.ol_scont1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ol_scont1.OptionsFilter.AllowFilter = False
        Me.ol_scont1.Visible = True
        Me.ol_scont1.VisibleIndex = 18
        '
        'ol_scont2
        '
        Me.ol_scont2.AppearanceCell.Options.UseBackColor = True
        Me.ol_scont2.AppearanceCell.Options.UseTextOptions = True
        Me.ol_scont2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ol_scont2.Caption = "Sc. 2"
        Me.ol_scont2.Enabled = True
        Me.ol_scont2.FieldName = "ol_scont2"
        Me.ol_scont2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ol_scont2.Name = "ol_scont2"
        Me.ol_scont2.NTSRepositoryComboBox = Nothing
        Me.ol_scont2.NTSRepositoryItemCheck = Nothing
        Me.ol_scont2.NTSRepositoryItemMemo = Nothing
        Me.ol_scont2.NTSRepositoryItemText = Nothing
        Me.ol_scont2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ol_scont2.OptionsFilter.AllowFilter = False
        Me.ol_scont2.Visible = True
        Me.ol_scont2.VisibleIndex = 19
        '
        'ol_scont3
        '
        Me.ol_scont3.AppearanceCell.Options.UseBackColor = True
        Me.ol_scont3.AppearanceCell.Options.UseTextOptions = True
        Me.ol_scont3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ol_scont3.Caption = "Sc. 3"
        Me.ol_scont3.Enabled = True
        Me.ol_scont3.FieldName = "ol_scont3"
        Me.ol_scont3.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ol_scont3.Name = "ol_scont3"
        Me.ol_scont3.NTSRepositoryComboBox = Nothing
        Me.ol_scont3.NTSRepositoryItemCheck = Nothing
        Me.ol_scont3.NTSRepositoryItemMemo = Nothing
        Me.ol_scont3.NTSRepositoryItemText = Nothing
        Me.ol_scont3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ol_scont3.OptionsFilter.AllowFilter = False
        Me.ol_scont3.Visible = True
        Me.ol_scont3.VisibleIndex = 20
        '
        'ol_magaz
        '
        Me.ol_magaz.AppearanceCell.Options.UseBackColor = True
        Me.ol_magaz.AppearanceCell.Options.UseTextOptions = True
        Me.ol_magaz.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ol_magaz.Caption = "Magaz."
        Me.ol_magaz.Enabled = True
        Me.ol_magaz.FieldName = "ol_magaz"
        Me.ol_magaz.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ol_magaz.Name = "ol_magaz"
        Me.ol_magaz.NTSRepositoryComboBox = Nothing
        Me.ol_magaz.NTSRepositoryItemCheck = Nothing
        Me.ol_magaz.NTSRepositoryItemMemo = Nothing
        Me.ol_magaz.NTSRepositoryItemText = Nothing
        Me.ol_magaz.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ol_magaz.OptionsFilter.AllowFilter = False
        Me.ol_magaz.Visible = True
        Me.ol_magaz.VisibleIndex = 21
        '
        'xx_propmagaz
        '
        Me.xx_propmagaz.AppearanceCell.Options.UseBackColor = True
        Me.xx_propmagaz.AppearanceCell.Options.UseTextOptions = True
        Me.xx_propmagaz.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_propmagaz.Caption = "Descr. magaz."
        Me.xx_propmagaz.Enabled = True
        Me.xx_propmagaz.FieldName = "xx_propmagaz"
        Me.xx_propmagaz.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_propmagaz.Name = "xx_propmagaz"
        Me.xx_propmagaz.NTSRepositoryComboBox = Nothing
        Me.xx_propmagaz.NTSRepositoryItemCheck = Nothing
        Me.xx_propmagaz.NTSRepositoryItemMemo = Nothing
        Me.xx_propmagaz.NTSRepositoryItemText = Nothing
        Me.xx_propmagaz.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_propmagaz.OptionsFilter.AllowFilter = False
        Me.xx_propmagaz.Visible = True
        Me.xx_propmagaz.VisibleIndex = 22
        '
        'ol_magaz2
        '
        Me.ol_magaz2.AppearanceCell.Options.UseBackColor = True
        Me.ol_magaz2.AppearanceCell.Options.UseTextOptions = True
        Me.ol_magaz2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ol_magaz2.Caption = "Magaz. 2"
        Me.ol_magaz2.Enabled = True
        Me.ol_magaz2.FieldName = "ol_magaz2"
        Me.ol_magaz2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ol_magaz2.Name = "ol_magaz2"
        Me.ol_magaz2.NTSRepositoryComboBox = Nothing
        Me.ol_magaz2.NTSRepositoryItemCheck = Nothing
        Me.ol_magaz2.NTSRepositoryItemMemo = Nothing
        Me.ol_magaz2.NTSRepositoryItemText = Nothing
        Me.ol_magaz2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ol_magaz2.OptionsFilter.AllowFilter = False
        Me.ol_magaz2.Visible = True
        Me.ol_magaz2.VisibleIndex = 23
        '
        'ol_magimp
        '
        Me.ol_magimp.AppearanceCell.Options.UseBackColor = True
        Me.ol_magimp.AppearanceCell.Options.UseTextOptions = True
        Me.ol_magimp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ol_magimp.Caption = "Mag. impegni"
        Me.ol_magimp.Enabled = True
        Me.ol_magimp.FieldName = "ol_magimp"
        Me.ol_magimp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ol_magimp.Name = "ol_magimp"
        Me.ol_magimp.NTSRepositoryComboBox = Nothing
        Me.ol_magimp.NTSRepositoryItemCheck = Nothing
        Me.ol_magimp.NTSRepositoryItemMemo = Nothing
        Me.ol_magimp.NTSRepositoryItemText = Nothing
        Me.ol_magimp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ol_magimp.OptionsFilter.AllowFilter = False
        Me.ol_magimp.Visible = True
        Me.ol_magimp.VisibleIndex = 24
        '
        'ol_olprogr
        '
        Me.ol_olprogr.AppearanceCell.Options.UseBackColor = True
        Me.ol_olprogr.AppearanceCell.Options.UseTextOptions = True
        Me.ol_olprogr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ol_olprogr.Caption = "Progr. prop.ord.prod"
        Me.ol_olprogr.Enabled = True
        Me.ol_olprogr.FieldName = "ol_olprogr"
        Me.ol_olprogr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ol_olprogr.Name = "ol_olprogr"
        Me.ol_olprogr.NTSRepositoryComboBox = Nothing
        Me.ol_olprogr.NTSRepositoryItemCheck = Nothing
        Me.ol_olprogr.NTSRepositoryItemMemo = Nothing
        Me.ol_olprogr.NTSRepositoryItemText = Nothing
        Me.ol_olprogr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ol_olprogr.OptionsFilter.AllowFilter = False
        Me.ol_olprogr.Visible = True
        Me.ol_olprogr.VisibleIndex = 25
        '
        'xx_propesist
        '
        Me.xx_propesist.AppearanceCell.Options.UseBackColor = True
        Me.xx_propesist.AppearanceCell.Options.UseTextOptions = True
        Me.xx_propesist.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_propesist.Caption = "Esistenza"
        Me.xx_propesist.Enabled = True
        Me.xx_propesist.FieldName = "xx_propesist"
        Me.xx_propesist.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_propesist.Name = "xx_propesist"
        Me.xx_propesist.NTSRepositoryComboBox = Nothing
        Me.xx_propesist.NTSRepositoryItemCheck = Nothing
        Me.xx_propesist.NTSRepositoryItemMemo = Nothing
        Me.xx_propesist.NTSRepositoryItemText = Nothing
        Me.xx_propesist.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_propesist.OptionsFilter.AllowFilter = False
        Me.xx_propesist.Visible = True
        Me.xx_propesist.VisibleIndex = 26
        '
        'xx_propdispnetta
        '
        Me.xx_propdispnetta.AppearanceCell.Options.UseBackColor = True
        Me.xx_propdispnetta.AppearanceCell.Options.UseTextOptions = True
        Me.xx_propdispnetta.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_propdispnetta.Caption = "Dispon. netta"
        Me.xx_propdispnetta.Enabled = True
        Me.xx_propdispnetta.FieldName = "xx_propdispnetta"
        Me.xx_propdispnetta.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_propdispnetta.Name = "xx_propdispnetta"
        Me.xx_propdispnetta.NTSRepositoryComboBox = Nothing
        Me.xx_propdispnetta.NTSRepositoryItemCheck = Nothing
        Me.xx_propdispnetta.NTSRepositoryItemMemo = Nothing
        Me.xx_propdispnetta.NTSRepositoryItemText = Nothing
        Me.xx_propdispnetta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_propdispnetta.OptionsFilter.AllowFilter = False
        Me.xx_propdispnetta.Visible = True
        Me.xx_propdispnetta.VisibleIndex = 27
        '
        'pnPropTop
        '
        Me.pnPropTop.AllowDrop = True
        Me.pnPropTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnPropTop.Appearance.Options.UseBackColor = True
        Me.pnPropTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnPropTop.Controls.Add(Me.cmdPropFiltroCorr)
        Me.pnPropTop.Controls.Add(Me.lbPropPosiz)
        Me.pnPropTop.Controls.Add(Me.cmdPropSucc)
        Me.pnPropTop.Controls.Add(Me.cmdPropPrec)
        Me.pnPropTop.Controls.Add(Me.cmdPropSelez)
        Me.pnPropTop.Controls.Add(Me.lbProp)
        Me.pnPropTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnPropTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnPropTop.Location = New System.Drawing.Point(0, 0)
        Me.pnPropTop.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnPropTop.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnPropTop.Name = "pnPropTop"
        Me.pnPropTop.NTSActiveTrasparency = True
        Me.pnPropTop.Size = New System.Drawing.Size(783, 35)
        Me.pnPropTop.TabIndex = 0
        Me.pnPropTop.Text = "NtsPanel1"
        '
        'cmdPropFiltroCorr
        '
        Me.cmdPropFiltroCorr.ImagePath = ""
        Me.cmdPropFiltroCorr.ImageText = ""
        Me.cmdPropFiltroCorr.Location = New System.Drawing.Point(9, 6)
        Me.cmdPropFiltroCorr.Name = "cmdPropFiltroCorr"
        Me.cmdPropFiltroCorr.NTSContextMenu = Nothing
        Me.cmdPropFiltroCorr.Size = New System.Drawing.Size(63, 23)
        Me.cmdPropFiltroCorr.TabIndex = 49
        Me.cmdPropFiltroCorr.Text = "Filtro corr."
        '
        'lbPropPosiz
        '
        Me.lbPropPosiz.BackColor = System.Drawing.Color.Transparent
        Me.lbPropPosiz.Location = New System.Drawing.Point(148, 11)
        Me.lbPropPosiz.Name = "lbPropPosiz"
        Me.lbPropPosiz.NTSDbField = ""
        Me.lbPropPosiz.Size = New System.Drawing.Size(37, 13)
        Me.lbPropPosiz.TabIndex = 47
        Me.lbPropPosiz.Text = "0/0"
        Me.lbPropPosiz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbPropPosiz.Tooltip = ""
        Me.lbPropPosiz.UseMnemonic = False
        '
        'cmdPropSucc
        '
        Me.cmdPropSucc.ImagePath = ""
        Me.cmdPropSucc.ImageText = ""
        Me.cmdPropSucc.Location = New System.Drawing.Point(184, 6)
        Me.cmdPropSucc.Name = "cmdPropSucc"
        Me.cmdPropSucc.NTSContextMenu = Nothing
        Me.cmdPropSucc.Size = New System.Drawing.Size(69, 23)
        Me.cmdPropSucc.TabIndex = 37
        Me.cmdPropSucc.Text = "Successivo"
        '
        'cmdPropPrec
        '
        Me.cmdPropPrec.ImagePath = ""
        Me.cmdPropPrec.ImageText = ""
        Me.cmdPropPrec.Location = New System.Drawing.Point(78, 6)
        Me.cmdPropPrec.Name = "cmdPropPrec"
        Me.cmdPropPrec.NTSContextMenu = Nothing
        Me.cmdPropPrec.Size = New System.Drawing.Size(71, 23)
        Me.cmdPropPrec.TabIndex = 36
        Me.cmdPropPrec.Text = "Precedente"
        '
        'cmdPropSelez
        '
        Me.cmdPropSelez.ImagePath = ""
        Me.cmdPropSelez.ImageText = ""
        Me.cmdPropSelez.Location = New System.Drawing.Point(259, 6)
        Me.cmdPropSelez.Name = "cmdPropSelez"
        Me.cmdPropSelez.NTSContextMenu = Nothing
        Me.cmdPropSelez.Size = New System.Drawing.Size(113, 23)
        Me.cmdPropSelez.TabIndex = 35
        Me.cmdPropSelez.Text = "Seleziona"
        '
        'lbProp
        '
        Me.lbProp.AutoSize = True
        Me.lbProp.BackColor = System.Drawing.Color.Transparent
        Me.lbProp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProp.Location = New System.Drawing.Point(9, 8)
        Me.lbProp.Name = "lbProp"
        Me.lbProp.NTSDbField = ""
        Me.lbProp.Size = New System.Drawing.Size(137, 16)
        Me.lbProp.TabIndex = 48
        Me.lbProp.Text = "PROPOSTE D'ORDINE"
        Me.lbProp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbProp.Tooltip = ""
        Me.lbProp.UseMnemonic = False
        Me.lbProp.Visible = False
        '
        'NtsTabPage4
        '
        Me.NtsTabPage4.AllowDrop = True
        Me.NtsTabPage4.Controls.Add(Me.pnDati4)
        Me.NtsTabPage4.Enable = True
        Me.NtsTabPage4.Name = "NtsTabPage4"
        Me.NtsTabPage4.Size = New System.Drawing.Size(783, 220)
        Me.NtsTabPage4.Text = "Dati - &4"
        '
        'pnDati4
        '
        Me.pnDati4.AllowDrop = True
        Me.pnDati4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnDati4.Appearance.Options.UseBackColor = True
        Me.pnDati4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnDati4.Controls.Add(Me.pnLavorazioni)
        Me.pnDati4.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnDati4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDati4.Location = New System.Drawing.Point(0, 0)
        Me.pnDati4.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnDati4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnDati4.Name = "pnDati4"
        Me.pnDati4.NTSActiveTrasparency = True
        Me.pnDati4.Size = New System.Drawing.Size(783, 220)
        Me.pnDati4.TabIndex = 1
        Me.pnDati4.Text = "NtsPanel1"
        '
        'pnLavorazioni
        '
        Me.pnLavorazioni.AllowDrop = True
        Me.pnLavorazioni.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnLavorazioni.Appearance.Options.UseBackColor = True
        Me.pnLavorazioni.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnLavorazioni.Controls.Add(Me.pnLavBottom)
        Me.pnLavorazioni.Controls.Add(Me.pnLavTop)
        Me.pnLavorazioni.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnLavorazioni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnLavorazioni.Location = New System.Drawing.Point(0, 0)
        Me.pnLavorazioni.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnLavorazioni.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnLavorazioni.Name = "pnLavorazioni"
        Me.pnLavorazioni.NTSActiveTrasparency = True
        Me.pnLavorazioni.Size = New System.Drawing.Size(783, 220)
        Me.pnLavorazioni.TabIndex = 6
        Me.pnLavorazioni.Text = "Lavorazioni"
        '
        'pnLavBottom
        '
        Me.pnLavBottom.AllowDrop = True
        Me.pnLavBottom.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnLavBottom.Appearance.Options.UseBackColor = True
        Me.pnLavBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnLavBottom.Controls.Add(Me.grLav)
        Me.pnLavBottom.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnLavBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnLavBottom.Location = New System.Drawing.Point(0, 35)
        Me.pnLavBottom.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnLavBottom.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnLavBottom.Name = "pnLavBottom"
        Me.pnLavBottom.NTSActiveTrasparency = True
        Me.pnLavBottom.Size = New System.Drawing.Size(783, 185)
        Me.pnLavBottom.TabIndex = 1
        Me.pnLavBottom.Text = "NtsPanel2"
        '
        'grLav
        '
        Me.grLav.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grLav.EmbeddedNavigator.Name = ""
        Me.grLav.Location = New System.Drawing.Point(0, 0)
        Me.grLav.MainView = Me.grvLav
        Me.grLav.Name = "grLav"
        Me.grLav.Size = New System.Drawing.Size(783, 185)
        Me.grLav.TabIndex = 1
        Me.grLav.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvLav})
        '
        'grvLav
        '
        Me.grvLav.ActiveFilterEnabled = False
        Me.grvLav.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.as_codcent, Me.xx_codcent, Me.at_codlavo, Me.xx_codlavo, Me.at_fase, Me.at_tempattpr, Me.at_tempesepr, Me.at_tempattees, Me.at_tempesees, Me.at_anno, Me.at_serie, Me.at_numord, Me.at_riga, Me.at_datcons, Me.xx_lavcodart, Me.xx_lavdesart, Me.xx_lavump, Me.at_qtapr, Me.at_qtaes, Me.at_terzista, Me.at_flevas, Me.at_dtminima})
        Me.grvLav.Enabled = True
        Me.grvLav.GridControl = Me.grLav
        Me.grvLav.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvLav.MinRowHeight = 14
        Me.grvLav.Name = "grvLav"
        Me.grvLav.NTSAllowDelete = True
        Me.grvLav.NTSAllowInsert = True
        Me.grvLav.NTSAllowUpdate = True
        Me.grvLav.NTSMenuContext = Nothing
        Me.grvLav.OptionsCustomization.AllowRowSizing = True
        Me.grvLav.OptionsFilter.AllowFilterEditor = False
        Me.grvLav.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvLav.OptionsNavigation.UseTabKey = False
        Me.grvLav.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvLav.OptionsView.ColumnAutoWidth = False
        Me.grvLav.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvLav.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvLav.OptionsView.ShowGroupPanel = False
        Me.grvLav.RowHeight = 14
        '
        'as_codcent
        '
        Me.as_codcent.AppearanceCell.Options.UseBackColor = True
        Me.as_codcent.AppearanceCell.Options.UseTextOptions = True
        Me.as_codcent.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.as_codcent.Caption = "Centro"
        Me.as_codcent.Enabled = True
        Me.as_codcent.FieldName = "as_codcent"
        Me.as_codcent.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.as_codcent.Name = "as_codcent"
        Me.as_codcent.NTSRepositoryComboBox = Nothing
        Me.as_codcent.NTSRepositoryItemCheck = Nothing
        Me.as_codcent.NTSRepositoryItemMemo = Nothing
        Me.as_codcent.NTSRepositoryItemText = Nothing
        Me.as_codcent.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.as_codcent.OptionsFilter.AllowFilter = False
        Me.as_codcent.Visible = True
        Me.as_codcent.VisibleIndex = 0
        '
        'xx_codcent
        '
        Me.xx_codcent.AppearanceCell.Options.UseBackColor = True
        Me.xx_codcent.AppearanceCell.Options.UseTextOptions = True
        Me.xx_codcent.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_codcent.Caption = "Descr. centro"
        Me.xx_codcent.Enabled = True
        Me.xx_codcent.FieldName = "xx_codcent"
        Me.xx_codcent.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_codcent.Name = "xx_codcent"
        Me.xx_codcent.NTSRepositoryComboBox = Nothing
        Me.xx_codcent.NTSRepositoryItemCheck = Nothing
        Me.xx_codcent.NTSRepositoryItemMemo = Nothing
        Me.xx_codcent.NTSRepositoryItemText = Nothing
        Me.xx_codcent.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_codcent.OptionsFilter.AllowFilter = False
        Me.xx_codcent.Visible = True
        Me.xx_codcent.VisibleIndex = 1
        '
        'at_codlavo
        '
        Me.at_codlavo.AppearanceCell.Options.UseBackColor = True
        Me.at_codlavo.AppearanceCell.Options.UseTextOptions = True
        Me.at_codlavo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.at_codlavo.Caption = "Lavoraz."
        Me.at_codlavo.Enabled = True
        Me.at_codlavo.FieldName = "at_codlavo"
        Me.at_codlavo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.at_codlavo.Name = "at_codlavo"
        Me.at_codlavo.NTSRepositoryComboBox = Nothing
        Me.at_codlavo.NTSRepositoryItemCheck = Nothing
        Me.at_codlavo.NTSRepositoryItemMemo = Nothing
        Me.at_codlavo.NTSRepositoryItemText = Nothing
        Me.at_codlavo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.at_codlavo.OptionsFilter.AllowFilter = False
        Me.at_codlavo.Visible = True
        Me.at_codlavo.VisibleIndex = 2
        '
        'xx_codlavo
        '
        Me.xx_codlavo.AppearanceCell.Options.UseBackColor = True
        Me.xx_codlavo.AppearanceCell.Options.UseTextOptions = True
        Me.xx_codlavo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_codlavo.Caption = "Descr. lavoraz."
        Me.xx_codlavo.Enabled = True
        Me.xx_codlavo.FieldName = "xx_codlavo"
        Me.xx_codlavo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_codlavo.Name = "xx_codlavo"
        Me.xx_codlavo.NTSRepositoryComboBox = Nothing
        Me.xx_codlavo.NTSRepositoryItemCheck = Nothing
        Me.xx_codlavo.NTSRepositoryItemMemo = Nothing
        Me.xx_codlavo.NTSRepositoryItemText = Nothing
        Me.xx_codlavo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_codlavo.OptionsFilter.AllowFilter = False
        Me.xx_codlavo.Visible = True
        Me.xx_codlavo.VisibleIndex = 3
        '
        'at_fase
        '
        Me.at_fase.AppearanceCell.Options.UseBackColor = True
        Me.at_fase.AppearanceCell.Options.UseTextOptions = True
        Me.at_fase.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.at_fase.Caption = "Fase"
        Me.at_fase.Enabled = True
        Me.at_fase.FieldName = "at_fase"
        Me.at_fase.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.at_fase.Name = "at_fase"
        Me.at_fase.NTSRepositoryComboBox = Nothing
        Me.at_fase.NTSRepositoryItemCheck = Nothing
        Me.at_fase.NTSRepositoryItemMemo = Nothing
        Me.at_fase.NTSRepositoryItemText = Nothing
        Me.at_fase.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.at_fase.OptionsFilter.AllowFilter = False
        Me.at_fase.Visible = True
        Me.at_fase.VisibleIndex = 4
        '
        'at_tempattpr
        '
        Me.at_tempattpr.AppearanceCell.Options.UseBackColor = True
        Me.at_tempattpr.AppearanceCell.Options.UseTextOptions = True
        Me.at_tempattpr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.at_tempattpr.Caption = "Tempo attr."
        Me.at_tempattpr.Enabled = True
        Me.at_tempattpr.FieldName = "at_tempattpr"
        Me.at_tempattpr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.at_tempattpr.Name = "at_tempattpr"
        Me.at_tempattpr.NTSRepositoryComboBox = Nothing
        Me.at_tempattpr.NTSRepositoryItemCheck = Nothing
        Me.at_tempattpr.NTSRepositoryItemMemo = Nothing
        Me.at_tempattpr.NTSRepositoryItemText = Nothing
        Me.at_tempattpr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.at_tempattpr.OptionsFilter.AllowFilter = False
        Me.at_tempattpr.Visible = True
        Me.at_tempattpr.VisibleIndex = 5
        '
        'at_tempesepr
        '
        Me.at_tempesepr.AppearanceCell.Options.UseBackColor = True
    End Sub
End Class
