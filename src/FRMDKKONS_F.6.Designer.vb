Partial Class FRMDKKONS_F
    Inherits SytaVan.FRM__CHIL

    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMDKKONS_F))
        xx_scontpro.NTSRepositoryItemText = Nothing
        CType(xx_scontpro, DevExpress.XtraGrid.Columns.GridColumn).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        CType(xx_scontpro, DevExpress.XtraGrid.Columns.GridColumn).OptionsFilter.AllowFilter = False
        xx_scontpro.Visible = True
        CType(xx_scontpro, DevExpress.XtraGrid.Columns.GridColumn).VisibleIndex = 17
        pnScoTop.AllowDrop = True
        CType(pnScoTop, DevExpress.XtraEditors.PanelControl).Appearance.BackColor = System.Drawing.Color.Transparent
        CType(pnScoTop, DevExpress.XtraEditors.PanelControl).Appearance.Options.UseBackColor = True
        CType(pnScoTop, DevExpress.XtraEditors.PanelControl).BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pnScoTop.Controls.Add(Me.cmdRicarica7)
        pnScoTop.Controls.Add(Me.cmdScoFiltroCorr)
        pnScoTop.Controls.Add(Me.lbScoPosiz)
        pnScoTop.Controls.Add(Me.cmdScoSucc)
        pnScoTop.Controls.Add(Me.cmdScoPrec)
        pnScoTop.Controls.Add(Me.cmdScoSelez)
        pnScoTop.Cursor = System.Windows.Forms.Cursors.Default
        pnScoTop.Dock = System.Windows.Forms.DockStyle.Top
        pnScoTop.Location = New System.Drawing.Point(0, 0)
        CType(pnScoTop, DevExpress.XtraEditors.PanelControl).LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        CType(pnScoTop, DevExpress.XtraEditors.PanelControl).LookAndFeel.UseDefaultLookAndFeel = False
        pnScoTop.Name = "pnScoTop"
        pnScoTop.NTSActiveTrasparency = True
        pnScoTop.Size = New System.Drawing.Size(783, 35)
        pnScoTop.TabIndex = 0
        CType(pnScoTop, DevExpress.XtraEditors.PanelControl).Text = "NtsPanel1"
        '
        'cmdRicarica7
        '
        cmdRicarica7.Image = CType(resources.GetObject("cmdRicarica7.Image"), System.Drawing.Image)
        cmdRicarica7.ImageText = ""
        cmdRicarica7.Location = New System.Drawing.Point(377, 6)
        cmdRicarica7.Name = "cmdRicarica7"
        cmdRicarica7.Size = New System.Drawing.Size(28, 23)
        cmdRicarica7.TabIndex = 53
        cmdRicarica7.ToolTip = "Ricarica griglia"
        '
        'cmdScoFiltroCorr
        '
        cmdScoFiltroCorr.ImageText = ""
        cmdScoFiltroCorr.Location = New System.Drawing.Point(8, 6)
        cmdScoFiltroCorr.Name = "cmdScoFiltroCorr"
        cmdScoFiltroCorr.Size = New System.Drawing.Size(63, 23)
        cmdScoFiltroCorr.TabIndex = 49
        cmdScoFiltroCorr.Text = "Filtro corr."
        '
        'lbScoPosiz
        '
        lbScoPosiz.BackColor = System.Drawing.Color.Transparent
        lbScoPosiz.Location = New System.Drawing.Point(147, 11)
        lbScoPosiz.Name = "lbScoPosiz"
        lbScoPosiz.NTSDbField = ""
        lbScoPosiz.Size = New System.Drawing.Size(37, 13)
        lbScoPosiz.TabIndex = 47
        lbScoPosiz.Text = "0/0"
        lbScoPosiz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lbScoPosiz.Tooltip = ""
        lbScoPosiz.UseMnemonic = False
        '
        'cmdScoSucc
        '
        cmdScoSucc.ImageText = ""
        cmdScoSucc.Location = New System.Drawing.Point(183, 6)
        cmdScoSucc.Name = "cmdScoSucc"
        cmdScoSucc.Size = New System.Drawing.Size(69, 23)
        cmdScoSucc.TabIndex = 37
        cmdScoSucc.Text = "Successivo"
        '
        'cmdScoPrec
        '
        cmdScoPrec.ImageText = ""
        cmdScoPrec.Location = New System.Drawing.Point(77, 6)
        cmdScoPrec.Name = "cmdScoPrec"
        cmdScoPrec.Size = New System.Drawing.Size(71, 23)
        cmdScoPrec.TabIndex = 36
        cmdScoPrec.Text = "Precedente"
        '
        'cmdScoSelez
        '
        cmdScoSelez.ImageText = ""
        cmdScoSelez.Location = New System.Drawing.Point(258, 6)
        cmdScoSelez.Name = "cmdScoSelez"
        cmdScoSelez.Size = New System.Drawing.Size(113, 23)
        cmdScoSelez.TabIndex = 35
        cmdScoSelez.Text = "Seleziona"
        '
        'tmTimer
        '
        Me.tmTimer.Enabled = True
        Me.tmTimer.Interval = 60
        '
        'FRMDKKONS_F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(792, 400)
        Me.Controls.Add(Me.tsKonsTop)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FRMDKKONS_F"
        Me.Text = "DESKTOP CONSOLLE"
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsKonsTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsKonsTop.ResumeLayout(False)
        Me.NtsTabPage1.ResumeLayout(False)
        CType(Me.pnDati1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDati1.ResumeLayout(False)
        CType(Me.pnConto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnConto.ResumeLayout(False)
        CType(Me.pnContoGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnContoGrid.ResumeLayout(False)
        CType(Me.grConto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvConto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnContoTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnContoTop.ResumeLayout(False)
        Me.NtsTabPage2.ResumeLayout(False)
        CType(Me.pnDati2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDati2.ResumeLayout(False)
        CType(Me.pnOrdini, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnOrdini.ResumeLayout(False)
        CType(Me.pnOrdiniBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnOrdiniBottom.ResumeLayout(False)
        CType(Me.grOrd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvOrd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnOrdiniTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnOrdiniTop.ResumeLayout(False)
        Me.NtsTabPage3.ResumeLayout(False)
        CType(Me.pnDati5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDati5.ResumeLayout(False)
        CType(Me.pnArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnArticoli.ResumeLayout(False)
        CType(Me.pnArticoliBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnArticoliBottom.ResumeLayout(False)
        CType(Me.grArti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvArti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnArticoliTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnArticoliTop.ResumeLayout(False)
        Me.pnArticoliTop.PerformLayout()
        CType(Me.cbTestEsist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnArtiMagaz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnArtiMagaz.ResumeLayout(False)
        Me.pnArtiMagaz.PerformLayout()
        CType(Me.edMagazSolo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opMagazSolo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opMagazTutti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opMagazIgnora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsTabPage4.ResumeLayout(False)
        CType(Me.pnDati6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDati6.ResumeLayout(False)
        CType(Me.pnMagaz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMagaz.ResumeLayout(False)
        CType(Me.pnMagazBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMagazBottom.ResumeLayout(False)
        CType(Me.grMag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvMag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnMagazTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMagazTop.ResumeLayout(False)
        Me.NtsTabPage5.ResumeLayout(False)
        CType(Me.pnDati7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDati7.ResumeLayout(False)
        CType(Me.pnScadenze, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnScadenze.ResumeLayout(False)
        CType(Me.pnScadBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnScadBottom.ResumeLayout(False)
        CType(Me.grScad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvScad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnScadTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnScadTop.ResumeLayout(False)
        Me.pnScadTop.PerformLayout()
        CType(Me.ckRbEmesseNoScad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsTabPage6.ResumeLayout(False)
        CType(Me.pnDati8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDati8.ResumeLayout(False)
        CType(Me.pnListini, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnListini.ResumeLayout(False)
        CType(Me.pnListBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnListBottom.ResumeLayout(False)
        CType(Me.grList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnListTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnListTop.ResumeLayout(False)
        Me.NtsTabPage7.ResumeLayout(False)
        CType(Me.pnDati9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDati9.ResumeLayout(False)
        CType(Me.pnSconti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnSconti.ResumeLayout(False)
        CType(Me.pnScoBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnScoBottom.ResumeLayout(False)
        CType(Me.grSco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvSco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnScoTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnScoTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
