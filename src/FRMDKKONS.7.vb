Imports SytaVan.CLC__STD

Partial Public Class FRMDKKONS
    Inherits FRM__CHIL

#Region " Codice generato da Progettazione Windows Form "

    Private Sub InitializeComponentPart4()
        ' Campo MO_QUAEVA
        mo_quaeva.VisibleIndex = 19
        ' Campo MO_FLEVAS
        mo_flevas.AppearanceCell.Options.UseBackColor = True
        mo_flevas.AppearanceCell.Options.UseTextOptions = True
        mo_flevas.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        mo_flevas.Caption = "Evaso"
        mo_flevas.Enabled = True
        mo_flevas.FieldName = "mo_flevas"
        mo_flevas.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        mo_flevas.Name = "mo_flevas"
        mo_flevas.NTSRepositoryComboBox = Nothing
        mo_flevas.NTSRepositoryItemCheck = Nothing
        mo_flevas.NTSRepositoryItemMemo = Nothing
        mo_flevas.NTSRepositoryItemText = Nothing
        mo_flevas.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        mo_flevas.OptionsFilter.AllowFilter = False
        mo_flevas.Visible = True
        mo_flevas.VisibleIndex = 20
        ' Campo MO_QUAPRE
        mo_quapre.AppearanceCell.Options.UseBackColor = True
        mo_quapre.AppearanceCell.Options.UseTextOptions = True
        mo_quapre.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        mo_quapre.Caption = "Q.ta prenotata"
        mo_quapre.Enabled = True
        mo_quapre.FieldName = "mo_quapre"
        mo_quapre.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        mo_quapre.Name = "mo_quapre"
        mo_quapre.NTSRepositoryComboBox = Nothing
        mo_quapre.NTSRepositoryItemCheck = Nothing
        mo_quapre.NTSRepositoryItemMemo = Nothing
        mo_quapre.NTSRepositoryItemText = Nothing
        mo_quapre.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        mo_quapre.OptionsFilter.AllowFilter = False
        mo_quapre.Visible = True
        mo_quapre.VisibleIndex = 21
        ' Campo TD_TIPOBF
        td_tipobf.AppearanceCell.Options.UseBackColor = True
        td_tipobf.AppearanceCell.Options.UseTextOptions = True
        td_tipobf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        td_tipobf.Caption = "Tipo BF"
        td_tipobf.Enabled = True
        td_tipobf.FieldName = "td_tipobf"
        td_tipobf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        td_tipobf.Name = "td_tipobf"
        td_tipobf.NTSRepositoryComboBox = Nothing
        td_tipobf.NTSRepositoryItemCheck = Nothing
        td_tipobf.NTSRepositoryItemMemo = Nothing
        td_tipobf.NTSRepositoryItemText = Nothing
        td_tipobf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        td_tipobf.OptionsFilter.AllowFilter = False
        td_tipobf.Visible = True
        td_tipobf.VisibleIndex = 22
        ' Campo XX_TIPOBF
        xx_tipobf.AppearanceCell.Options.UseBackColor = True
        xx_tipobf.AppearanceCell.Options.UseTextOptions = True
        xx_tipobf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        xx_tipobf.Caption = "Descr. tipo BF"
        xx_tipobf.Enabled = True
        xx_tipobf.FieldName = "xx_tipobf"
        xx_tipobf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_tipobf.Name = "xx_tipobf"
        xx_tipobf.NTSRepositoryComboBox = Nothing
        xx_tipobf.NTSRepositoryItemCheck = Nothing
        xx_tipobf.NTSRepositoryItemMemo = Nothing
        xx_tipobf.NTSRepositoryItemText = Nothing
        xx_tipobf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_tipobf.OptionsFilter.AllowFilter = False
        xx_tipobf.Visible = True
        xx_tipobf.VisibleIndex = 23
        ' Campo TD_DATORD
        td_datord.AppearanceCell.Options.UseBackColor = True
        td_datord.AppearanceCell.Options.UseTextOptions = True
        td_datord.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        td_datord.Caption = "Data ord."
        td_datord.Enabled = True
        td_datord.FieldName = "td_datord"
        td_datord.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        td_datord.Name = "td_datord"
        td_datord.NTSRepositoryComboBox = Nothing
        td_datord.NTSRepositoryItemCheck = Nothing
        td_datord.NTSRepositoryItemMemo = Nothing
        td_datord.NTSRepositoryItemText = Nothing
        td_datord.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        td_datord.OptionsFilter.AllowFilter = False
        td_datord.Visible = True
        td_datord.VisibleIndex = 24
        ' Campo MO_VALORE
        mo_valore.AppearanceCell.Options.UseBackColor = True
        mo_valore.AppearanceCell.Options.UseTextOptions = True
        mo_valore.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        mo_valore.Caption = "Valore resid."
        mo_valore.Enabled = True
        mo_valore.FieldName = "mo_valore"
        mo_valore.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        mo_valore.Name = "mo_valore"
        mo_valore.NTSRepositoryComboBox = Nothing
        mo_valore.NTSRepositoryItemCheck = Nothing
        mo_valore.NTSRepositoryItemMemo = Nothing
        mo_valore.NTSRepositoryItemText = Nothing
        mo_valore.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        mo_valore.OptionsFilter.AllowFilter = False
        mo_valore.Visible = True
        mo_valore.VisibleIndex = 25
        ' Campo MO_VALOREMM
        mo_valoremm.AppearanceCell.Options.UseBackColor = True
        mo_valoremm.AppearanceCell.Options.UseTextOptions = True
        mo_valoremm.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        mo_valoremm.Caption = "Valore orig."
        mo_valoremm.Enabled = True
        mo_valoremm.FieldName = "mo_valoremm"
        mo_valoremm.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        mo_valoremm.Name = "mo_valoremm"
        mo_valoremm.NTSRepositoryComboBox = Nothing
        mo_valoremm.NTSRepositoryItemCheck = Nothing
        mo_valoremm.NTSRepositoryItemMemo = Nothing
        mo_valoremm.NTSRepositoryItemText = Nothing
        mo_valoremm.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        mo_valoremm.OptionsFilter.AllowFilter = False
        mo_valoremm.Visible = True
        mo_valoremm.VisibleIndex = 26
        ' Campo MO_PREZZO
        mo_prezzo.AppearanceCell.Options.UseBackColor = True
        mo_prezzo.AppearanceCell.Options.UseTextOptions = True
        mo_prezzo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        mo_prezzo.Caption = "Prezzo"
        mo_prezzo.Enabled = True
        mo_prezzo.FieldName = "mo_prezzo"
        mo_prezzo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        mo_prezzo.Name = "mo_prezzo"
        mo_prezzo.NTSRepositoryComboBox = Nothing
        mo_prezzo.NTSRepositoryItemCheck = Nothing
        mo_prezzo.NTSRepositoryItemMemo = Nothing
        mo_prezzo.NTSRepositoryItemText = Nothing
        mo_prezzo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        mo_prezzo.OptionsFilter.AllowFilter = False
        mo_prezzo.Visible = True
        mo_prezzo.VisibleIndex = 27
        ' Campo MO_SCONT1
        mo_scont1.AppearanceCell.Options.UseBackColor = True
        mo_scont1.AppearanceCell.Options.UseTextOptions = True
        mo_scont1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        mo_scont1.Caption = "Sc. 1"
        mo_scont1.Enabled = True
        mo_scont1.FieldName = "mo_scont1"
        mo_scont1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        mo_scont1.Name = "mo_scont1"
        mo_scont1.NTSRepositoryComboBox = Nothing
        mo_scont1.NTSRepositoryItemCheck = Nothing
        mo_scont1.NTSRepositoryItemMemo = Nothing
        mo_scont1.NTSRepositoryItemText = Nothing
        mo_scont1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        mo_scont1.OptionsFilter.AllowFilter = False
        mo_scont1.Visible = True
        mo_scont1.VisibleIndex = 28
        ' Campo MO_SCONT2
        mo_scont2.AppearanceCell.Options.UseBackColor = True
        mo_scont2.AppearanceCell.Options.UseTextOptions = True
        mo_scont2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        mo_scont2.Caption = "Sc. 2"
        mo_scont2.Enabled = True
        mo_scont2.FieldName = "mo_scont2"
        mo_scont2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        mo_scont2.Name = "mo_scont2"
        mo_scont2.NTSRepositoryComboBox = Nothing
        mo_scont2.NTSRepositoryItemCheck = Nothing
        mo_scont2.NTSRepositoryItemMemo = Nothing
        mo_scont2.NTSRepositoryItemText = Nothing
        mo_scont2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        mo_scont2.OptionsFilter.AllowFilter = False
        mo_scont2.Visible = True
        mo_scont2.VisibleIndex = 29
        ' Campo MO_SCONT3
        mo_scont3.AppearanceCell.Options.UseBackColor = True
        mo_scont3.AppearanceCell.Options.UseTextOptions = True
        mo_scont3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        mo_scont3.Caption = "Sc. 3"
        mo_scont3.Enabled = True
        mo_scont3.FieldName = "mo_scont3"
        mo_scont3.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        mo_scont3.Name = "mo_scont3"
        mo_scont3.NTSRepositoryComboBox = Nothing
        mo_scont3.NTSRepositoryItemCheck = Nothing
        mo_scont3.NTSRepositoryItemMemo = Nothing
        mo_scont3.NTSRepositoryItemText = Nothing
        mo_scont3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        mo_scont3.OptionsFilter.AllowFilter = False
        mo_scont3.Visible = True
        mo_scont3.VisibleIndex = 30
        ' Campo MO_MAGAZ
        mo_magaz.AppearanceCell.Options.UseBackColor = True
        mo_magaz.AppearanceCell.Options.UseTextOptions = True
        mo_magaz.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        mo_magaz.Caption = "Magaz."
        mo_magaz.Enabled = True
        mo_magaz.FieldName = "mo_magaz"
        mo_magaz.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        mo_magaz.Name = "mo_magaz"
        mo_magaz.NTSRepositoryComboBox = Nothing
        mo_magaz.NTSRepositoryItemCheck = Nothing
        mo_magaz.NTSRepositoryItemMemo = Nothing
        mo_magaz.NTSRepositoryItemText = Nothing
        mo_magaz.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        mo_magaz.OptionsFilter.AllowFilter = False
        mo_magaz.Visible = True
        mo_magaz.VisibleIndex = 31
        ' Campo XX_ORDMAGAZ
        xx_ordmagaz.AppearanceCell.Options.UseBackColor = True
        xx_ordmagaz.AppearanceCell.Options.UseTextOptions = True
        xx_ordmagaz.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        xx_ordmagaz.Caption = "Descr. magaz."
        xx_ordmagaz.Enabled = True
        xx_ordmagaz.FieldName = "xx_ordmagaz"
        xx_ordmagaz.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_ordmagaz.Name = "xx_ordmagaz"
        xx_ordmagaz.NTSRepositoryComboBox = Nothing
        xx_ordmagaz.NTSRepositoryItemCheck = Nothing
        xx_ordmagaz.NTSRepositoryItemMemo = Nothing
        xx_ordmagaz.NTSRepositoryItemText = Nothing
        xx_ordmagaz.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_ordmagaz.OptionsFilter.AllowFilter = False
        xx_ordmagaz.Visible = True
        xx_ordmagaz.VisibleIndex = 32
        ' Campo MO_MAGAZ2
        mo_magaz2.AppearanceCell.Options.UseBackColor = True
        mo_magaz2.AppearanceCell.Options.UseTextOptions = True
        mo_magaz2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        mo_magaz2.Caption = "Magaz. 2"
        mo_magaz2.Enabled = True
        mo_magaz2.FieldName = "mo_magaz2"
        mo_magaz2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        mo_magaz2.Name = "mo_magaz2"
        mo_magaz2.NTSRepositoryComboBox = Nothing
        mo_magaz2.NTSRepositoryItemCheck = Nothing
        mo_magaz2.NTSRepositoryItemMemo = Nothing
        mo_magaz2.NTSRepositoryItemText = Nothing
        mo_magaz2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        mo_magaz2.OptionsFilter.AllowFilter = False
        mo_magaz2.Visible = True
        mo_magaz2.VisibleIndex = 33
        ' Campo XX_ORDESIST
        xx_ordesist.AppearanceCell.Options.UseBackColor = True
        xx_ordesist.AppearanceCell.Options.UseTextOptions = True
        xx_ordesist.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        xx_ordesist.Caption = "Esistenza"
        xx_ordesist.Enabled = True
        xx_ordesist.FieldName = "xx_ordesist"
        xx_ordesist.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_ordesist.Name = "xx_ordesist"
        xx_ordesist.NTSRepositoryComboBox = Nothing
        xx_ordesist.NTSRepositoryItemCheck = Nothing
        xx_ordesist.NTSRepositoryItemMemo = Nothing
        xx_ordesist.NTSRepositoryItemText = Nothing
        xx_ordesist.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_ordesist.OptionsFilter.AllowFilter = False
        xx_ordesist.Visible = True
        xx_ordesist.VisibleIndex = 34
        ' Campo XX_ORDDISPNETTA
        xx_orddispnetta.AppearanceCell.Options.UseBackColor = True
        xx_orddispnetta.AppearanceCell.Options.UseTextOptions = True
        xx_orddispnetta.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        xx_orddispnetta.Caption = "Dispon. netta"
        xx_orddispnetta.Enabled = True
        xx_orddispnetta.FieldName = "xx_orddispnetta"
        xx_orddispnetta.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_orddispnetta.Name = "xx_orddispnetta"
        xx_orddispnetta.NTSRepositoryComboBox = Nothing
        xx_orddispnetta.NTSRepositoryItemCheck = Nothing
        xx_orddispnetta.NTSRepositoryItemMemo = Nothing
        xx_orddispnetta.NTSRepositoryItemText = Nothing
        xx_orddispnetta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_orddispnetta.OptionsFilter.AllowFilter = False
        xx_orddispnetta.Visible = True
        xx_orddispnetta.VisibleIndex = 35
        ' Campo XX_DESCR2
        xx_descr2.AppearanceCell.Options.UseBackColor = True
        xx_descr2.AppearanceCell.Options.UseTextOptions = True
        xx_descr2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        xx_descr2.Caption = "Rag. sociale (2° parte)"
        xx_descr2.Enabled = True
        xx_descr2.FieldName = "xx_descr2"
        xx_descr2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_descr2.Name = "xx_descr2"
        xx_descr2.NTSRepositoryComboBox = Nothing
        xx_descr2.NTSRepositoryItemCheck = Nothing
        xx_descr2.NTSRepositoryItemMemo = Nothing
        xx_descr2.NTSRepositoryItemText = Nothing
        xx_descr2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_descr2.OptionsFilter.AllowFilter = False
        xx_descr2.Visible = True
        xx_descr2.VisibleIndex = 36
        ' Campo XX_BLOCCO
        xx_blocco.AppearanceCell.Options.UseBackColor = True
        xx_blocco.AppearanceCell.Options.UseTextOptions = True
        xx_blocco.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        xx_blocco.Caption = "Blocco conto"
        xx_blocco.Enabled = True
        xx_blocco.FieldName = "xx_blocco"
        xx_blocco.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_blocco.Name = "xx_blocco"
        xx_blocco.NTSRepositoryComboBox = Nothing
        xx_blocco.NTSRepositoryItemCheck = Nothing
        xx_blocco.NTSRepositoryItemMemo = Nothing
        xx_blocco.NTSRepositoryItemText = Nothing
        xx_blocco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_blocco.OptionsFilter.AllowFilter = False
        xx_blocco.Visible = True
        xx_blocco.VisibleIndex = 37
        ' 
        ' PANNELLO PNORDINITOP
        ' -------------------
        ' 
        pnOrdiniTop.AllowDrop = True
        pnOrdiniTop.Appearance.BackColor = System.Drawing.Color.Transparent
        pnOrdiniTop.Appearance.Options.UseBackColor = True
        pnOrdiniTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnOrdiniTop.Controls.Add(Me.cmdOrdFiltroCorr)
        Me.pnOrdiniTop.Controls.Add(Me.lbOrdPosiz)
        Me.pnOrdiniTop.Controls.Add(Me.cmdOrdSucc)
        Me.pnOrdiniTop.Controls.Add(Me.cmdOrdPrec)
        Me.pnOrdiniTop.Controls.Add(Me.cmdOrdSelez)
        Me.pnOrdiniTop.Controls.Add(Me.lbOrdini)
        pnOrdiniTop.Cursor = System.Windows.Forms.Cursors.Default
        pnOrdiniTop.Dock = System.Windows.Forms.DockStyle.Top
        pnOrdiniTop.Location = New System.Drawing.Point(0, 0)
        pnOrdiniTop.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        pnOrdiniTop.LookAndFeel.UseDefaultLookAndFeel = False
        pnOrdiniTop.Name = "pnOrdiniTop"
        pnOrdiniTop.NTSActiveTrasparency = True
        pnOrdiniTop.Size = New System.Drawing.Size(783, 35)
        pnOrdiniTop.TabIndex = 0
        pnOrdiniTop.Text = "NtsPanel1"

        'cmdOrdFiltroCorr
        '
        cmdOrdFiltroCorr.ImagePath = ""
        cmdOrdFiltroCorr.ImageText = ""
        cmdOrdFiltroCorr.Location = New System.Drawing.Point(9, 6)
        cmdOrdFiltroCorr.Name = "cmdOrdFiltroCorr"
        cmdOrdFiltroCorr.NTSContextMenu = Nothing
        cmdOrdFiltroCorr.Size = New System.Drawing.Size(63, 23)
        cmdOrdFiltroCorr.TabIndex = 49
        cmdOrdFiltroCorr.Text = "Filtro corr."
        '
        'lbOrdPosiz
        '
        lbOrdPosiz.BackColor = System.Drawing.Color.Transparent
        lbOrdPosiz.Location = New System.Drawing.Point(148, 11)
        lbOrdPosiz.Name = "lbOrdPosiz"
        lbOrdPosiz.NTSDbField = ""
        lbOrdPosiz.Size = New System.Drawing.Size(37, 13)
        lbOrdPosiz.TabIndex = 47
        lbOrdPosiz.Text = "0/0"
        lbOrdPosiz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lbOrdPosiz.Tooltip = ""
        lbOrdPosiz.UseMnemonic = False
        '
        'cmdOrdSucc
        '
        cmdOrdSucc.ImagePath = ""
        cmdOrdSucc.ImageText = ""
        cmdOrdSucc.Location = New System.Drawing.Point(184, 6)
        cmdOrdSucc.Name = "cmdOrdSucc"
        cmdOrdSucc.NTSContextMenu = Nothing
        cmdOrdSucc.Size = New System.Drawing.Size(69, 23)
        cmdOrdSucc.TabIndex = 37
        cmdOrdSucc.Text = "Successivo"
        '
        'cmdOrdPrec
        '
        cmdOrdPrec.ImagePath = ""
        cmdOrdPrec.ImageText = ""
        cmdOrdPrec.Location = New System.Drawing.Point(78, 6)
        cmdOrdPrec.Name = "cmdOrdPrec"
        cmdOrdPrec.NTSContextMenu = Nothing
        cmdOrdPrec.Size = New System.Drawing.Size(71, 23)
        cmdOrdPrec.TabIndex = 36
        cmdOrdPrec.Text = "Precedente"
        '
        'cmdOrdSelez
        '
        cmdOrdSelez.ImagePath = ""
        cmdOrdSelez.ImageText = ""
        cmdOrdSelez.Location = New System.Drawing.Point(259, 6)
        cmdOrdSelez.Name = "cmdOrdSelez"
        cmdOrdSelez.NTSContextMenu = Nothing
        cmdOrdSelez.Size = New System.Drawing.Size(113, 23)
        cmdOrdSelez.TabIndex = 35
        cmdOrdSelez.Text = "Seleziona"
        '
        'lbOrdini
        '
        lbOrdini.AutoSize = True
        lbOrdini.BackColor = System.Drawing.Color.Transparent
        lbOrdini.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbOrdini.Location = New System.Drawing.Point(9, 8)
        lbOrdini.Name = "lbOrdini"
        lbOrdini.NTSDbField = ""
        lbOrdini.Size = New System.Drawing.Size(121, 16)
        lbOrdini.TabIndex = 48
        lbOrdini.Text = "ORDINI / IMPEGNI"
        lbOrdini.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        lbOrdini.Tooltip = ""
        lbOrdini.UseMnemonic = False
        lbOrdini.Visible = False
        ' 
        ' PAGINA NTSTABPAGE3
        ' -----------------
        ' 
        NtsTabPage3.AllowDrop = True
        Me.NtsTabPage3.Controls.Add(Me.pnDati3)
        NtsTabPage3.Enable = True
        NtsTabPage3.Name = "NtsTabPage3"
        NtsTabPage3.Size = New System.Drawing.Size(783, 220)
        NtsTabPage3.Text = "Dati - &3"
        ' 
        ' PANNELLO PNDATI3
        ' ----------------
        ' 
        pnDati3.AllowDrop = True
        pnDati3.Appearance.BackColor = System.Drawing.Color.Transparent
        pnDati3.Appearance.Options.UseBackColor = True
        pnDati3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnDati3.Controls.Add(Me.pnProposte)
        pnDati3.Cursor = System.Windows.Forms.Cursors.Default
        pnDati3.Dock = System.Windows.Forms.DockStyle.Fill
        pnDati3.Location = New System.Drawing.Point(0, 0)
        pnDati3.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        pnDati3.LookAndFeel.UseDefaultLookAndFeel = False
        pnDati3.Name = "pnDati3"
        pnDati3.NTSActiveTrasparency = True
        pnDati3.Size = New System.Drawing.Size(783, 220)
        pnDati3.TabIndex = 1
        pnDati3.Text = "NtsPanel3"

        'pnProposte
        '
        pnProposte.AllowDrop = True
        pnProposte.Appearance.BackColor = System.Drawing.Color.Transparent
        pnProposte.Appearance.Options.UseBackColor = True
        pnProposte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnProposte.Controls.Add(Me.pnPropBottom)
        Me.pnProposte.Controls.Add(Me.pnPropTop)
        pnProposte.Cursor = System.Windows.Forms.Cursors.Default
        pnProposte.Dock = System.Windows.Forms.DockStyle.Fill
        pnProposte.Location = New System.Drawing.Point(0, 0)
        pnProposte.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        pnProposte.LookAndFeel.UseDefaultLookAndFeel = False
        pnProposte.Name = "pnProposte"
        pnProposte.NTSActiveTrasparency = True
        pnProposte.Size = New System.Drawing.Size(783, 220)
        pnProposte.TabIndex = 4
        pnProposte.Text = "Prop. d'ordine"

        'pnPropBottom
        '
        pnPropBottom.AllowDrop = True
        pnPropBottom.Appearance.BackColor = System.Drawing.Color.Transparent
        pnPropBottom.Appearance.Options.UseBackColor = True
        pnPropBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnPropBottom.Controls.Add(Me.grProp)
        pnPropBottom.Cursor = System.Windows.Forms.Cursors.Default
        pnPropBottom.Dock = System.Windows.Forms.DockStyle.Fill
        pnPropBottom.Location = New System.Drawing.Point(0, 35)
        pnPropBottom.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        pnPropBottom.LookAndFeel.UseDefaultLookAndFeel = False
        pnPropBottom.Name = "pnPropBottom"
        pnPropBottom.NTSActiveTrasparency = True
        pnPropBottom.Size = New System.Drawing.Size(783, 185)
        pnPropBottom.TabIndex = 1
        pnPropBottom.Text = "NtsPanel2"

        'grProp
        '
        grProp.Dock = System.Windows.Forms.DockStyle.Fill
        grProp.EmbeddedNavigator.Name = ""
        grProp.Location = New System.Drawing.Point(0, 0)
        grProp.MainView = grvProp
        grProp.Name = "grProp"
        grProp.Size = New System.Drawing.Size(783, 185)
        grProp.TabIndex = 1

        grProp.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {grvProp})

        grvProp.ActiveFilterEnabled = False
        grvProp.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {xx_psel, ol_tipork, ol_progr, ol_conto, xx_propconto, ol_codart, ol_descr, ol_fase, xx_propfase, ol_datcons, ol_unmis, ol_colli, ol_ump, ol_quant, xx_propprznet, ol_stato, ol_valore, ol_prezzo, ol_scont1, ol_scont2, ol_scont3, ol_magaz, xx_propmagaz, ol_magaz2, ol_magimp, ol_olprogr, xx_propesist, xx_propdispnetta})
        grvProp.Enabled = True
        grvProp.GridControl = grProp
        grvProp.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        grvProp.MinRowHeight = 14
        grvProp.Name = "grvProp"
        grvProp.NTSAllowDelete = True
        grvProp.NTSAllowInsert = True
        grvProp.NTSAllowUpdate = True
        grvProp.NTSMenuContext = Nothing
        grvProp.OptionsCustomization.AllowRowSizing = True
        grvProp.OptionsFilter.AllowFilterEditor = False
        grvProp.OptionsNavigation.EnterMoveNextColumn = True
        grvProp.OptionsNavigation.UseTabKey = False
        grvProp.OptionsSelection.EnableAppearanceFocusedRow = False
        grvProp.OptionsView.ColumnAutoWidth = False
        grvProp.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        grvProp.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        grvProp.OptionsView.ShowGroupPanel = False
        grvProp.RowHeight = 14

        ' Campo XX_PSEL
        xx_psel.AppearanceCell.Options.UseBackColor = True
        xx_psel.AppearanceCell.Options.UseTextOptions = True
        xx_psel.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        xx_psel.Caption = "Selez."
        xx_psel.Enabled = True
        xx_psel.FieldName = "xx_psel"
        xx_psel.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_psel.Name = "xx_psel"
        xx_psel.NTSRepositoryComboBox = Nothing
        xx_psel.NTSRepositoryItemCheck = Nothing
        xx_psel.NTSRepositoryItemMemo = Nothing
        xx_psel.NTSRepositoryItemText = Nothing
        xx_psel.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_psel.OptionsFilter.AllowFilter = False
        xx_psel.Visible = True
        xx_psel.VisibleIndex = 0
        ' Campo OL_TIPORK
        ol_tipork.AppearanceCell.Options.UseBackColor = True
        ol_tipork.AppearanceCell.Options.UseTextOptions = True
        ol_tipork.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        ol_tipork.Caption = "Tipo ord."
        ol_tipork.Enabled = True
        ol_tipork.FieldName = "ol_tipork"
        ol_tipork.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        ol_tipork.Name = "ol_tipork"
        ol_tipork.NTSRepositoryComboBox = Nothing
        ol_tipork.NTSRepositoryItemCheck = Nothing
        ol_tipork.NTSRepositoryItemMemo = Nothing
        ol_tipork.NTSRepositoryItemText = Nothing
        ol_tipork.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        ol_tipork.OptionsFilter.AllowFilter = False
        ol_tipork.Visible = True
        ol_tipork.VisibleIndex = 1
        ' Campo OL_PROGR
        ol_progr.AppearanceCell.Options.UseBackColor = True
        ol_progr.AppearanceCell.Options.UseTextOptions = True
        ol_progr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        ol_progr.Caption = "Progressivo"
        ol_progr.Enabled = True
        ol_progr.FieldName = "ol_progr"
        ol_progr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        ol_progr.Name = "ol_progr"
        ol_progr.NTSRepositoryComboBox = Nothing
        ol_progr.NTSRepositoryItemCheck = Nothing
        ol_progr.NTSRepositoryItemMemo = Nothing
        ol_progr.NTSRepositoryItemText = Nothing
        ol_progr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        ol_progr.OptionsFilter.AllowFilter = False
        ol_progr.Visible = True
        ol_progr.VisibleIndex = 2
        ' Campo OL_CONTO
        ol_conto.AppearanceCell.Options.UseBackColor = True
        ol_conto.AppearanceCell.Options.UseTextOptions = True
        ol_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        ol_conto.Caption = "Conto"
        ol_conto.Enabled = True
        ol_conto.FieldName = "ol_conto"
        ol_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        ol_conto.Name = "ol_conto"
        ol_conto.NTSRepositoryComboBox = Nothing
        ol_conto.NTSRepositoryItemCheck = Nothing
        ol_conto.NTSRepositoryItemMemo = Nothing
        ol_conto.NTSRepositoryItemText = Nothing
        ol_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        ol_conto.OptionsFilter.AllowFilter = False
        ol_conto.Visible = True
        ol_conto.VisibleIndex = 3
        ' Campo XX_PROPCONTO
        xx_propconto.AppearanceCell.Options.UseBackColor = True
        xx_propconto.AppearanceCell.Options.UseTextOptions = True
        xx_propconto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        xx_propconto.Caption = "Descr. conto"
        xx_propconto.Enabled = True
        xx_propconto.FieldName = "xx_propconto"
        xx_propconto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_propconto.Name = "xx_propconto"
        xx_propconto.NTSRepositoryComboBox = Nothing
        xx_propconto.NTSRepositoryItemCheck = Nothing
        xx_propconto.NTSRepositoryItemMemo = Nothing
        xx_propconto.NTSRepositoryItemText = Nothing
        xx_propconto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_propconto.OptionsFilter.AllowFilter = False
        xx_propconto.Visible = True
        xx_propconto.VisibleIndex = 4
        ' Campo OL_CODART
        ol_codart.AppearanceCell.Options.UseBackColor = True
        ol_codart.AppearanceCell.Options.UseTextOptions = True
        ol_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        ol_codart.Caption = "Articolo"
        ol_codart.Enabled = True
        ol_codart.FieldName = "ol_codart"
        ol_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        ol_codart.Name = "ol_codart"
        ol_codart.NTSRepositoryComboBox = Nothing
        ol_codart.NTSRepositoryItemCheck = Nothing
        ol_codart.NTSRepositoryItemMemo = Nothing
        ol_codart.NTSRepositoryItemText = Nothing
        ol_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        ol_codart.OptionsFilter.AllowFilter = False
        ol_codart.Visible = True
        ol_codart.VisibleIndex = 5
        ' Campo OL_DESCR
        ol_descr.AppearanceCell.Options.UseBackColor = True
        ol_descr.AppearanceCell.Options.UseTextOptions = True
        ol_descr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        ol_descr.Caption = "Descr. articolo"
        ol_descr.Enabled = True
        ol_descr.FieldName = "ol_descr"
        ol_descr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        ol_descr.Name = "ol_descr"
        ol_descr.NTSRepositoryComboBox = Nothing
        ol_descr.NTSRepositoryItemCheck = Nothing
        ol_descr.NTSRepositoryItemMemo = Nothing
        ol_descr.NTSRepositoryItemText = Nothing
        ol_descr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        ol_descr.OptionsFilter.AllowFilter = False
        ol_descr.Visible = True
        ol_descr.VisibleIndex = 6
        ' Campo OL_FASE
        ol_fase.AppearanceCell.Options.UseBackColor = True
        ol_fase.AppearanceCell.Options.UseTextOptions = True
        ol_fase.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        ol_fase.Caption = "Fase art."
        ol_fase.Enabled = True
        ol_fase.FieldName = "ol_fase"
        ol_fase.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        ol_fase.Name = "ol_fase"
        ol_fase.NTSRepositoryComboBox = Nothing
        ol_fase.NTSRepositoryItemCheck = Nothing
        ol_fase.NTSRepositoryItemMemo = Nothing
        ol_fase.NTSRepositoryItemText = Nothing
        ol_fase.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        ol_fase.OptionsFilter.AllowFilter = False
        ol_fase.Visible = True
        ol_fase.VisibleIndex = 7
    End Sub
#End Region

End Class
