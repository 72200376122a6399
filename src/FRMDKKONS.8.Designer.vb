Partial Class FRMDKKONS
    Inherits SytaVan.FRM__CHIL

    Private Sub InitializeComponentPart7()

        Me.xx_magaz.AppearanceCell.Options.UseTextOptions = True
        Me.xx_magaz.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_magaz.Caption = "Magazzino"
        Me.xx_magaz.Enabled = True
        Me.xx_magaz.FieldName = "xx_magaz"
        Me.xx_magaz.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_magaz.Name = "xx_magaz"
        Me.xx_magaz.NTSRepositoryComboBox = Nothing
        Me.xx_magaz.NTSRepositoryItemCheck = Nothing
        Me.xx_magaz.NTSRepositoryItemMemo = Nothing
        Me.xx_magaz.NTSRepositoryItemText = Nothing
        Me.xx_magaz.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_magaz.OptionsFilter.AllowFilter = False
        Me.xx_magaz.Visible = True
        Me.xx_magaz.VisibleIndex = 10
        Me.xx_desmaga.AppearanceCell.Options.UseBackColor = True
        Me.xx_desmaga.AppearanceCell.Options.UseTextOptions = True
        Me.xx_desmaga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_desmaga.Caption = "Descr. magaz."
        Me.xx_desmaga.Enabled = True
        Me.xx_desmaga.FieldName = "xx_desmaga"
        Me.xx_desmaga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_desmaga.Name = "xx_desmaga"
        Me.xx_desmaga.NTSRepositoryComboBox = Nothing
        Me.xx_desmaga.NTSRepositoryItemCheck = Nothing
        Me.xx_desmaga.NTSRepositoryItemMemo = Nothing
        Me.xx_desmaga.NTSRepositoryItemText = Nothing
        Me.xx_desmaga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_desmaga.OptionsFilter.AllowFilter = False
        Me.xx_desmaga.Visible = True
        Me.xx_desmaga.VisibleIndex = 11
        Me.xx_esist.AppearanceCell.Options.UseBackColor = True
        Me.xx_esist.AppearanceCell.Options.UseTextOptions = True
        Me.xx_esist.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_esist.Caption = "Esistenza"
        Me.xx_esist.Enabled = True
        Me.xx_esist.FieldName = "xx_esist"
        Me.xx_esist.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_esist.Name = "xx_esist"
        Me.xx_esist.NTSRepositoryComboBox = Nothing
        Me.xx_esist.NTSRepositoryItemCheck = Nothing
        Me.xx_esist.NTSRepositoryItemMemo = Nothing
        Me.xx_esist.NTSRepositoryItemText = Nothing
        Me.xx_esist.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_esist.OptionsFilter.AllowFilter = False
        Me.xx_esist.Visible = True
        Me.xx_esist.VisibleIndex = 12
        Me.xx_ordin.AppearanceCell.Options.UseBackColor = True
        Me.xx_ordin.AppearanceCell.Options.UseTextOptions = True
        Me.xx_ordin.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_ordin.Caption = "Ordinato"
        Me.xx_ordin.Enabled = True
        Me.xx_ordin.FieldName = "xx_ordin"
        Me.xx_ordin.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_ordin.Name = "xx_ordin"
        Me.xx_ordin.NTSRepositoryComboBox = Nothing
        Me.xx_ordin.NTSRepositoryItemCheck = Nothing
        Me.xx_ordin.NTSRepositoryItemMemo = Nothing
        Me.xx_ordin.NTSRepositoryItemText = Nothing
        Me.xx_ordin.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_ordin.OptionsFilter.AllowFilter = False
        Me.xx_ordin.Visible = True
        Me.xx_ordin.VisibleIndex = 13
        Me.xx_impeg.AppearanceCell.Options.UseBackColor = True
        Me.xx_impeg.AppearanceCell.Options.UseTextOptions = True
        Me.xx_impeg.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_impeg.Caption = "Impegnato"
        Me.xx_impeg.Enabled = True
        Me.xx_impeg.FieldName = "xx_impeg"
        Me.xx_impeg.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_impeg.Name = "xx_impeg"
        Me.xx_impeg.NTSRepositoryComboBox = Nothing
        Me.xx_impeg.NTSRepositoryItemCheck = Nothing
        Me.xx_impeg.NTSRepositoryItemMemo = Nothing
        Me.xx_impeg.NTSRepositoryItemText = Nothing
        Me.xx_impeg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_impeg.OptionsFilter.AllowFilter = False
        Me.xx_impeg.Visible = True
        Me.xx_impeg.VisibleIndex = 14
        Me.xx_prenot.AppearanceCell.Options.UseBackColor = True
        Me.xx_prenot.AppearanceCell.Options.UseTextOptions = True
        Me.xx_prenot.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_prenot.Caption = "Prenotato"
        Me.xx_prenot.Enabled = True
        Me.xx_prenot.FieldName = "xx_prenot"
        Me.xx_prenot.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_prenot.Name = "xx_prenot"
        Me.xx_prenot.NTSRepositoryComboBox = Nothing
        Me.xx_prenot.NTSRepositoryItemCheck = Nothing
        Me.xx_prenot.NTSRepositoryItemMemo = Nothing
        Me.xx_prenot.NTSRepositoryItemText = Nothing
        Me.xx_prenot.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_prenot.OptionsFilter.AllowFilter = False
        Me.xx_prenot.Visible = True
        Me.xx_prenot.VisibleIndex = 15
        Me.xx_dispon.AppearanceCell.Options.UseBackColor = True
        Me.xx_dispon.AppearanceCell.Options.UseTextOptions = True
        Me.xx_dispon.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_dispon.Caption = "Disponib."
        Me.xx_dispon.Enabled = True
        Me.xx_dispon.FieldName = "xx_dispon"
        Me.xx_dispon.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_dispon.Name = "xx_dispon"
        Me.xx_dispon.NTSRepositoryComboBox = Nothing
        Me.xx_dispon.NTSRepositoryItemCheck = Nothing
        Me.xx_dispon.NTSRepositoryItemMemo = Nothing
        Me.xx_dispon.NTSRepositoryItemText = Nothing
        Me.xx_dispon.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_dispon.OptionsFilter.AllowFilter = False
        Me.xx_dispon.Visible = True
        Me.xx_dispon.VisibleIndex = 16
        Me.xx_disponnet.AppearanceCell.Options.UseBackColor = True
        Me.xx_disponnet.AppearanceCell.Options.UseTextOptions = True
        Me.xx_disponnet.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_disponnet.Caption = "Disp. netta"
        Me.xx_disponnet.Enabled = True
        Me.xx_disponnet.FieldName = "xx_disponnet"
        Me.xx_disponnet.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_disponnet.Name = "xx_disponnet"
        Me.xx_disponnet.NTSRepositoryComboBox = Nothing
        Me.xx_disponnet.NTSRepositoryItemCheck = Nothing
        Me.xx_disponnet.NTSRepositoryItemMemo = Nothing
        Me.xx_disponnet.NTSRepositoryItemText = Nothing
        Me.xx_disponnet.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_disponnet.OptionsFilter.AllowFilter = False
        Me.xx_disponnet.Visible = True
        Me.xx_disponnet.VisibleIndex = 17
        Me.xx_scomin.AppearanceCell.Options.UseBackColor = True
        Me.xx_scomin.AppearanceCell.Options.UseTextOptions = True
        Me.xx_scomin.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_scomin.Caption = "Scorta min."
        Me.xx_scomin.Enabled = True
        Me.xx_scomin.FieldName = "xx_scomin"
        Me.xx_scomin.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_scomin.Name = "xx_scomin"
        Me.xx_scomin.NTSRepositoryComboBox = Nothing
        Me.xx_scomin.NTSRepositoryItemCheck = Nothing
        Me.xx_scomin.NTSRepositoryItemMemo = Nothing
        Me.xx_scomin.NTSRepositoryItemText = Nothing
        Me.xx_scomin.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_scomin.OptionsFilter.AllowFilter = False
        Me.xx_scomin.Visible = True
        Me.xx_scomin.VisibleIndex = 18
        Me.xx_scomax.AppearanceCell.Options.UseBackColor = True
        Me.xx_scomax.AppearanceCell.Options.UseTextOptions = True
        Me.xx_scomax.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_scomax.Caption = "Scorta max."
        Me.xx_scomax.Enabled = True
        Me.xx_scomax.FieldName = "xx_scomax"
        Me.xx_scomax.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_scomax.Name = "xx_scomax"
        Me.xx_scomax.NTSRepositoryComboBox = Nothing
        Me.xx_scomax.NTSRepositoryItemCheck = Nothing
        Me.xx_scomax.NTSRepositoryItemMemo = Nothing
        Me.xx_scomax.NTSRepositoryItemText = Nothing
        Me.xx_scomax.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_scomax.OptionsFilter.AllowFilter = False
        Me.xx_scomax.Visible = True
        Me.xx_scomax.VisibleIndex = 19
        Me.xx_lotto.AppearanceCell.Options.UseBackColor = True
        Me.xx_lotto.AppearanceCell.Options.UseTextOptions = True
        Me.xx_lotto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_lotto.Caption = "Lotto std."
        Me.xx_lotto.Enabled = True
        Me.xx_lotto.FieldName = "xx_lotto"
        Me.xx_lotto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_lotto.Name = "xx_lotto"
        Me.xx_lotto.NTSRepositoryComboBox = Nothing
        Me.xx_lotto.NTSRepositoryItemCheck = Nothing
        Me.xx_lotto.NTSRepositoryItemMemo = Nothing
        Me.xx_lotto.NTSRepositoryItemText = Nothing
        Me.xx_lotto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_lotto.OptionsFilter.AllowFilter = False
        Me.xx_lotto.Visible = True
        Me.xx_lotto.VisibleIndex = 20
        Me.ar_forn.AppearanceCell.Options.UseBackColor = True
        Me.ar_forn.AppearanceCell.Options.UseTextOptions = True
        Me.ar_forn.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_forn.Caption = "Cod. forn."
        Me.ar_forn.Enabled = True
        Me.ar_forn.FieldName = "ar_forn"
        Me.ar_forn.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_forn.Name = "ar_forn"
        Me.ar_forn.NTSRepositoryComboBox = Nothing
        Me.ar_forn.NTSRepositoryItemCheck = Nothing
        Me.ar_forn.NTSRepositoryItemMemo = Nothing
        Me.ar_forn.NTSRepositoryItemText = Nothing
        Me.ar_forn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ar_forn.OptionsFilter.AllowFilter = False
        Me.ar_forn.Visible = True
        Me.ar_forn.VisibleIndex = 21
        Me.xx_forn.AppearanceCell.Options.UseBackColor = True
        Me.xx_forn.AppearanceCell.Options.UseTextOptions = True
        Me.xx_forn.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_forn.Caption = "Descr. forn."
        Me.xx_forn.Enabled = True
        Me.xx_forn.FieldName = "xx_forn"
        Me.xx_forn.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_forn.Name = "xx_forn"
        Me.xx_forn.NTSRepositoryComboBox = Nothing
        Me.xx_forn.NTSRepositoryItemCheck = Nothing
        Me.xx_forn.NTSRepositoryItemMemo = Nothing
        Me.xx_forn.NTSRepositoryItemText = Nothing
        Me.xx_forn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_forn.OptionsFilter.AllowFilter = False
        Me.xx_forn.Visible = True
        Me.xx_forn.VisibleIndex = 22
        Me.ar_rrfence.AppearanceCell.Options.UseBackColor = True
        Me.ar_rrfence.AppearanceCell.Options.UseTextOptions = True
        Me.ar_rrfence.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_rrfence.Caption = "GG approvv."
        Me.ar_rrfence.Enabled = True
        Me.ar_rrfence.FieldName = "ar_rrfence"
        Me.ar_rrfence.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_rrfence.Name = "ar_rrfence"
        Me.ar_rrfence.NTSRepositoryComboBox = Nothing
        Me.ar_rrfence.NTSRepositoryItemCheck = Nothing
        Me.ar_rrfence.NTSRepositoryItemMemo = Nothing
        Me.ar_rrfence.NTSRepositoryItemText = Nothing
        Me.ar_rrfence.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ar_rrfence.OptionsFilter.AllowFilter = False
        Me.ar_rrfence.Visible = True
        Me.ar_rrfence.VisibleIndex = 23
        Me.xx_polriord.AppearanceCell.Options.UseBackColor = True
        Me.xx_polriord.AppearanceCell.Options.UseTextOptions = True
        Me.xx_polriord.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_polriord.Caption = "Pol. riordino"
        Me.xx_polriord.Enabled = True
        Me.xx_polriord.FieldName = "xx_polriord"
        Me.xx_polriord.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_polriord.Name = "xx_polriord"
        Me.xx_polriord.NTSRepositoryComboBox = Nothing
        Me.xx_polriord.NTSRepositoryItemCheck = Nothing
        Me.xx_polriord.NTSRepositoryItemMemo = Nothing
        Me.xx_polriord.NTSRepositoryItemText = Nothing
        Me.xx_polriord.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_polriord.OptionsFilter.AllowFilter = False
        Me.xx_polriord.Visible = True
        Me.xx_polriord.VisibleIndex = 24
        'pnArticoliTop
        Me.pnArticoliTop.AllowDrop = True
        Me.pnArticoliTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnArticoliTop.Appearance.Options.UseBackColor = True
        Me.pnArticoliTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnArticoliTop.Controls.Add(Me.cmdArtiFiltroCorr)
        Me.pnArticoliTop.Controls.Add(Me.lbArtiVisualizza)
        Me.pnArticoliTop.Controls.Add(Me.cbTestEsist)
        Me.pnArticoliTop.Controls.Add(Me.cmdArticoAggiorna)
        Me.pnArticoliTop.Controls.Add(Me.pnArtiMagaz)
        Me.pnArticoliTop.Controls.Add(Me.lbArtiSoloMagaz)
        Me.pnArticoliTop.Controls.Add(Me.lbArticoli)
        Me.pnArticoliTop.Controls.Add(Me.lbArtiPosiz)
        Me.pnArticoliTop.Controls.Add(Me.cmdArtiSucc)
        Me.pnArticoliTop.Controls.Add(Me.cmdArtiPrec)
        Me.pnArticoliTop.Controls.Add(Me.cmdArtiSelez)
        Me.pnArticoliTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnArticoliTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnArticoliTop.Location = New System.Drawing.Point(0, 0)
        Me.pnArticoliTop.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnArticoliTop.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnArticoliTop.Name = "pnArticoliTop"
        Me.pnArticoliTop.NTSActiveTrasparency = True
        Me.pnArticoliTop.Size = New System.Drawing.Size(783, 66)
        Me.pnArticoliTop.TabIndex = 0
        Me.pnArticoliTop.Text = "NtsPanel1"
        'cmdArtiFiltroCorr
        Me.cmdArtiFiltroCorr.ImagePath = ""
        Me.cmdArtiFiltroCorr.ImageText = ""
        Me.cmdArtiFiltroCorr.Location = New System.Drawing.Point(306, 5)
        Me.cmdArtiFiltroCorr.Name = "cmdArtiFiltroCorr"
        Me.cmdArtiFiltroCorr.NTSContextMenu = Nothing
        Me.cmdArtiFiltroCorr.Size = New System.Drawing.Size(63, 23)
        Me.cmdArtiFiltroCorr.TabIndex = 55
        Me.cmdArtiFiltroCorr.Text = "Filtro corr."
        'lbArtiVisualizza
        Me.lbArtiVisualizza.AutoSize = True
        Me.lbArtiVisualizza.BackColor = System.Drawing.Color.Transparent
        Me.lbArtiVisualizza.Location = New System.Drawing.Point(274, 26)
        Me.lbArtiVisualizza.Name = "lbArtiVisualizza"
        Me.lbArtiVisualizza.NTSDbField = ""
        Me.lbArtiVisualizza.Size = New System.Drawing.Size(56, 13)
        Me.lbArtiVisualizza.TabIndex = 54
        Me.lbArtiVisualizza.Text = "Visualizza:"
        Me.lbArtiVisualizza.Tooltip = ""
        Me.lbArtiVisualizza.UseMnemonic = False
        'cbTestEsist
        Me.cbTestEsist.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbTestEsist.DataSource = Nothing
        Me.cbTestEsist.DisplayMember = ""
        Me.cbTestEsist.Location = New System.Drawing.Point(274, 41)
        Me.cbTestEsist.Name = "cbTestEsist"
        Me.cbTestEsist.NTSDbField = ""
        Me.cbTestEsist.Properties.AutoHeight = False
        Me.cbTestEsist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTestEsist.Properties.DropDownRows = 30
        Me.cbTestEsist.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbTestEsist.SelectedValue = ""
        Me.cbTestEsist.Size = New System.Drawing.Size(172, 20)
        Me.cbTestEsist.TabIndex = 53
        Me.cbTestEsist.ValueMember = ""
        'cmdArticoAggiorna
        Me.cmdArticoAggiorna.ImagePath = ""
        Me.cmdArticoAggiorna.ImageText = ""
        Me.cmdArticoAggiorna.Location = New System.Drawing.Point(556, 34)
        Me.cmdArticoAggiorna.Name = "cmdArticoAggiorna"
        Me.cmdArticoAggiorna.NTSContextMenu = Nothing
        Me.cmdArticoAggiorna.Size = New System.Drawing.Size(113, 23)
        Me.cmdArticoAggiorna.TabIndex = 52
        Me.cmdArticoAggiorna.Text = "Ricarica griglia"
        'pnArtiMagaz
        Me.pnArtiMagaz.AllowDrop = True
        Me.pnArtiMagaz.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnArtiMagaz.Appearance.Options.UseBackColor = True
        Me.pnArtiMagaz.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnArtiMagaz.Controls.Add(Me.edMagazSolo)
        Me.pnArtiMagaz.Controls.Add(Me.opMagazSolo)
        Me.pnArtiMagaz.Controls.Add(Me.opMagazTutti)
        Me.pnArtiMagaz.Controls.Add(Me.opMagazIgnora)
        Me.pnArtiMagaz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnArtiMagaz.Location = New System.Drawing.Point(72, 3)
        Me.pnArtiMagaz.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnArtiMagaz.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnArtiMagaz.Name = "pnArtiMagaz"
        Me.pnArtiMagaz.NTSActiveTrasparency = True
        Me.pnArtiMagaz.Size = New System.Drawing.Size(196, 60)
        Me.pnArtiMagaz.TabIndex = 51
        Me.pnArtiMagaz.Text = "NtsPanel1"
        'edMagazSolo
        Me.edMagazSolo.Cursor = System.Windows.Forms.Cursors.Default
        Me.edMagazSolo.EditValue = ""
        Me.edMagazSolo.Location = New System.Drawing.Point(55, 38)
        Me.edMagazSolo.Name = "edMagazSolo"
        Me.edMagazSolo.NTSDbField = ""
        Me.edMagazSolo.NTSForzaVisZoom = False
        Me.edMagazSolo.NTSOldValue = ""
        Me.edMagazSolo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edMagazSolo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edMagazSolo.Properties.AutoHeight = False
        Me.edMagazSolo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edMagazSolo.Properties.MaxLength = 65536
        Me.edMagazSolo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edMagazSolo.Size = New System.Drawing.Size(138, 20)
        Me.edMagazSolo.TabIndex = 3
        'opMagazSolo
        Me.opMagazSolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opMagazSolo.Location = New System.Drawing.Point(5, 38)
        Me.opMagazSolo.Name = "opMagazSolo"
        Me.opMagazSolo.NTSCheckValue = "S"
        Me.opMagazSolo.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opMagazSolo.Properties.Appearance.Options.UseBackColor = True
        Me.opMagazSolo.Properties.AutoHeight = False
        Me.opMagazSolo.Properties.Caption = "Solo:"
        Me.opMagazSolo.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opMagazSolo.Size = New System.Drawing.Size(44, 19)
        Me.opMagazSolo.TabIndex = 2
        'opMagazTutti
        Me.opMagazTutti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opMagazTutti.Location = New System.Drawing.Point(5, 21)
        Me.opMagazTutti.Name = "opMagazTutti"
        Me.opMagazTutti.NTSCheckValue = "S"
        Me.opMagazTutti.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opMagazTutti.Properties.Appearance.Options.UseBackColor = True
        Me.opMagazTutti.Properties.AutoHeight = False
        Me.opMagazTutti.Properties.Caption = "Tutti"
        Me.opMagazTutti.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opMagazTutti.Size = New System.Drawing.Size(44, 19)
        Me.opMagazTutti.TabIndex = 1
        'opMagazIgnora
        Me.opMagazIgnora.Cursor = System.Windows.Forms.Cursors.Default
        Me.opMagazIgnora.EditValue = True
        Me.opMagazIgnora.Location = New System.Drawing.Point(5, 4)
        Me.opMagazIgnora.Name = "opMagazIgnora"
        Me.opMagazIgnora.NTSCheckValue = "S"
        Me.opMagazIgnora.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opMagazIgnora.Properties.Appearance.Options.UseBackColor = True
        Me.opMagazIgnora.Properties.AutoHeight = False
        Me.opMagazIgnora.Properties.Caption = "Ignora magazzino"
        Me.opMagazIgnora.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opMagazIgnora.Size = New System.Drawing.Size(108, 19)
        Me.opMagazIgnora.TabIndex = 0
        'lbArtiSoloMagaz
        Me.lbArtiSoloMagaz.AutoSize = True
        Me.lbArtiSoloMagaz.BackColor = System.Drawing.Color.Transparent
        Me.lbArtiSoloMagaz.Location = New System.Drawing.Point(5, 11)
        Me.lbArtiSoloMagaz.Name = "lbArtiSoloMagaz"
        Me.lbArtiSoloMagaz.NTSDbField = ""
        Me.lbArtiSoloMagaz.Size = New System.Drawing.Size(61, 13)
        Me.lbArtiSoloMagaz.TabIndex = 50
        Me.lbArtiSoloMagaz.Text = "Magazzino:"
        Me.lbArtiSoloMagaz.Tooltip = ""
        Me.lbArtiSoloMagaz.UseMnemonic = False
        'lbArticoli
        Me.lbArticoli.AutoSize = True
        Me.lbArticoli.BackColor = System.Drawing.Color.Transparent
        Me.lbArticoli.Font = New System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArticoli.Location = New System.Drawing.Point(9, 8)
        Me.lbArticoli.Name = "lbArticoli"
        Me.lbArticoli.NTSDbField = ""
        Me.lbArticoli.Size = New System.Drawing.Size(68, 16)
        Me.lbArticoli.TabIndex = 49
        Me.lbArticoli.Text = "ARTICOLI"
        Me.lbArticoli.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbArticoli.Tooltip = ""
        Me.lbArticoli.UseMnemonic = False
        Me.lbArticoli.Visible = False
        'lbArtiPosiz
        Me.lbArtiPosiz.BackColor = System.Drawing.Color.Transparent
        Me.lbArtiPosiz.Location = New System.Drawing.Point(445, 10)
        Me.lbArtiPosiz.Name = "lbArtiPosiz"
        Me.lbArtiPosiz.NTSDbField = ""
        Me.lbArtiPosiz.Size = New System.Drawing.Size(37, 13)
        Me.lbArtiPosiz.TabIndex = 47
        Me.lbArtiPosiz.Text = "0/0"
        Me.lbArtiPosiz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbArtiPosiz.Tooltip = ""
        Me.lbArtiPosiz.UseMnemonic = False
        'cmdArtiSucc
        Me.cmdArtiSucc.ImagePath = ""
        Me.cmdArtiSucc.ImageText = ""
        Me.cmdArtiSucc.Location = New System.Drawing.Point(481, 5)
        Me.cmdArtiSucc.Name = "cmdArtiSucc"
        Me.cmdArtiSucc.NTSContextMenu = Nothing
        Me.cmdArtiSucc.Size = New System.Drawing.Size(69, 23)
        Me.cmdArtiSucc.TabIndex = 37
        Me.cmdArtiSucc.Text = "Successivo"
        'cmdArtiPrec
        Me.cmdArtiPrec.ImagePath = ""
        Me.cmdArtiPrec.ImageText = ""
        Me.cmdArtiPrec.Location = New System.Drawing.Point(375, 5)
        Me.cmdArtiPrec.Name = "cmdArtiPrec"
        Me.cmdArtiPrec.NTSContextMenu = Nothing
        Me.cmdArtiPrec.Size = New System.Drawing.Size(71, 23)
        Me.cmdArtiPrec.TabIndex = 36
        Me.cmdArtiPrec.Text = "Precedente"
        'cmdArtiSelez
        Me.cmdArtiSelez.ImagePath = ""
        Me.cmdArtiSelez.ImageText = ""
        Me.cmdArtiSelez.Location = New System.Drawing.Point(556, 5)
        Me.cmdArtiSelez.Name = "cmdArtiSelez"
        Me.cmdArtiSelez.NTSContextMenu = Nothing
        Me.cmdArtiSelez.Size = New System.Drawing.Size(113, 23)
        Me.cmdArtiSelez.TabIndex = 35
        Me.cmdArtiSelez.Text = "Seleziona"
        'NTSTabpageA
        Me.NTSTabpageA.AllowDrop = True
        Me.NTSTabpageA.Controls.Add(Me.pnDatiA)
        Me.NTSTabpageA.Enable = True
        Me.NTSTabpageA.Name = "NTSTabpageA"
        Me.NTSTabpageA.Size = New System.Drawing.Size(783, 220)
        Me.NTSTabpageA.Text = "Dati - &A"
        'pnDatiA
        Me.pnDatiA.AllowDrop = True
        Me.pnDatiA.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnDatiA.Appearance.Options.UseBackColor = True
        Me.pnDatiA.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnDatiA.Controls.Add(Me.pnAgenda)
        Me.pnDatiA.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnDatiA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDatiA.Location = New System.Drawing.Point(0, 0)
        Me.pnDatiA.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnDatiA.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnDatiA.Name = "pnDatiA"
        Me.pnDatiA.NTSActiveTrasparency = True
        Me.pnDatiA.Size = New System.Drawing.Size(783, 220)
        Me.pnDatiA.TabIndex = 1
        Me.pnDatiA.Text = "NtsPanel1"
        'pnAgenda
        Me.pnAgenda.AllowDrop = True
        Me.pnAgenda.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnAgenda.Appearance.Options.UseBackColor = True
        Me.pnAgenda.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnAgenda.Controls.Add(Me.cePlan)
        Me.pnAgenda.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnAgenda.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnAgenda.Location = New System.Drawing.Point(0, 0)
        Me.pnAgenda.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnAgenda.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnAgenda.Name = "pnAgenda"
        Me.pnAgenda.NTSActiveTrasparency = True
        Me.pnAgenda.Size = New System.Drawing.Size(783, 220)
        Me.pnAgenda.TabIndex = 1
        Me.pnAgenda.Text = "Agenda"
        'NTSTabpageB
        Me.NTSTabpageB.AllowDrop = True
        Me.NTSTabpageB.Controls.Add(Me.pnDatiB)
        Me.NTSTabpageB.Enable = True
        Me.NTSTabpageB.Name = "NTSTabpageB"
        Me.NTSTabpageB.Size = New System.Drawing.Size(783, 220)
        Me.NTSTabpageB.Text = "Dati - &B"
        'pnDatiB
        Me.pnDatiB.AllowDrop = True
        Me.pnDatiB.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnDatiB.Appearance.Options.UseBackColor = True
        Me.pnDatiB.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnDatiB.Controls.Add(Me.pnPosta)
        Me.pnDatiB.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnDatiB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDatiB.Location = New System.Drawing.Point(0, 0)
        Me.pnDatiB.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnDatiB.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnDatiB.Name = "pnDatiB"
        Me.pnDatiB.NTSActiveTrasparency = True
        Me.pnDatiB.Size = New System.Drawing.Size(783, 220)
        Me.pnDatiB.TabIndex = 0
        Me.pnDatiB.Text = "Mail"
        'pnPosta
        Me.pnPosta.AllowDrop = True
        Me.pnPosta.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnPosta.Appearance.Options.UseBackColor = True
        Me.pnPosta.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnPosta.Controls.Add(Me.ceXxcmai)
        Me.pnPosta.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnPosta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnPosta.Location = New System.Drawing.Point(0, 0)
        Me.pnPosta.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnPosta.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnPosta.Name = "pnPosta"
        Me.pnPosta.NTSActiveTrasparency = True
        Me.pnPosta.Size = New System.Drawing.Size(783, 220)
        Me.pnPosta.TabIndex = 2
        Me.pnPosta.Text = "Posta"
        'ceXxcmai
        Me.ceXxcmai.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ceXxcmai.Location = New System.Drawing.Point(0, 0)
        Me.ceXxcmai.MinimumSize = New System.Drawing.Size(770, 483)
        Me.ceXxcmai.Name = "ceXxcmai"
        Me.ceXxcmai.NTSMenuContextCartella = Nothing
        Me.ceXxcmai.NTSMenuContextEmail = Nothing
        Me.ceXxcmai.Size = New System.Drawing.Size(783, 483)
        Me.ceXxcmai.strDittaInUso = ""
        Me.ceXxcmai.strNomeCampo = ""
        Me.ceXxcmai.TabIndex = 0
        Me.ceXxcmai.ttController = Nothing
        Me.ceXxcmai.xxi_testo = Nothing
        'NTSTabPageC
        Me.NTSTabPageC.AllowDrop = True
        Me.NTSTabPageC.Controls.Add(Me.pnDatiC)
        Me.NTSTabPageC.Enable = True
        Me.NTSTabPageC.Name = "NTSTabPageC"
        Me.NTSTabPageC.Size = New System.Drawing.Size(783, 220)
        Me.NTSTabPageC.Text = "Dati - &C"
        'pnDatiC
        Me.pnDatiC.AllowDrop = True
        Me.pnDatiC.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnDatiC.Appearance.Options.UseBackColor = True
        Me.pnDatiC.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnDatiC.Controls.Add(Me.pnOfferte)
        Me.pnDatiC.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnDatiC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDatiC.Location = New System.Drawing.Point(0, 0)
        Me.pnDatiC.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnDatiC.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnDatiC.Name = "pnDatiC"
        Me.pnDatiC.NTSActiveTrasparency = True
        Me.pnDatiC.Size = New System.Drawing.Size(783, 220)
        Me.pnDatiC.TabIndex = 2
        Me.pnDatiC.Text = "NtsPanel2"
        'pnOfferte
        Me.pnOfferte.AllowDrop = True
        Me.pnOfferte.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnOfferte.Appearance.Options.UseBackColor = True
        Me.pnOfferte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnOfferte.Controls.Add(Me.pnOfferteBottom)
        Me.pnOfferte.Controls.Add(Me.pnOfferteTop)
        Me.pnOfferte.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnOfferte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnOfferte.Location = New System.Drawing.Point(0, 0)
        Me.pnOfferte.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnOfferte.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnOfferte.Name = "pnOfferte"
        Me.pnOfferte.NTSActiveTrasparency = True
        Me.pnOfferte.Size = New System.Drawing.Size(783, 220)
        Me.pnOfferte.TabIndex = 2
        Me.pnOfferte.Text = "Offerte"
        'pnOfferteBottom
        Me.pnOfferteBottom.AllowDrop = True
        Me.pnOfferteBottom.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnOfferteBottom.Appearance.Options.UseBackColor = True
        Me.pnOfferteBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnOfferteBottom.Controls.Add(Me.grOff)
        Me.pnOfferteBottom.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnOfferteBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnOfferteBottom.Location = New System.Drawing.Point(0, 35)
        Me.pnOfferteBottom.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnOfferteBottom.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnOfferteBottom.Name = "pnOfferteBottom"
        Me.pnOfferteBottom.NTSActiveTrasparency = True
        Me.pnOfferteBottom.Size = New System.Drawing.Size(783, 185)
        Me.pnOfferteBottom.TabIndex = 1
        Me.pnOfferteBottom.Text = "NtsPanel2"
        'grOff
        Me.grOff.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grOff.EmbeddedNavigator.Name = ""
        Me.grOff.Location = New System.Drawing.Point(0, 0)
        Me.grOff.MainView = Me.grvOff
        Me.grOff.Name = "grOff"
        Me.grOff.Size = New System.Drawing.Size(783, 185)
        Me.grOff.TabIndex = 0
        Me.grOff.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvOff})
        'grvOff
        Me.grvOff.ActiveFilterEnabled = False
    End Sub
End Class
