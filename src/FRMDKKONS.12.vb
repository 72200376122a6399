Imports System
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Convert

Imports DevExpress.XtraBars

Imports ISTANZE_COMUNI

Imports SytaVan.CLN__STD
Imports SytaVan.CLE__APP
Imports SytaVan.CLU__CLU

Imports System.Net.Mail
Imports System.Drawing

Partial Public Class FRMDKKONS

#Region " Codice generato da Progettazione Windows Form "

	Inherits FRM__CHIL

	Private Sub InitializeComponentPart13()

		'
		'pnListTop
		'
		Me.pnListTop.Controls.Add(Me.cmdListFiltroCorr)
		Me.pnListTop.Controls.Add(Me.lbListini)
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
		'cmdListFiltroCorr
		'
		Me.cmdListFiltroCorr.ImagePath = ""
		Me.cmdListFiltroCorr.ImageText = ""
		Me.cmdListFiltroCorr.Location = New System.Drawing.Point(9, 6)
		Me.cmdListFiltroCorr.Name = "cmdListFiltroCorr"
		Me.cmdListFiltroCorr.NTSContextMenu = Nothing
		Me.cmdListFiltroCorr.Size = New System.Drawing.Size(63, 23)
		Me.cmdListFiltroCorr.TabIndex = 49
		Me.cmdListFiltroCorr.Text = "Filtro corr."
		'
		'lbListini
		'
		Me.lbListini.AutoSize = True
		Me.lbListini.BackColor = System.Drawing.Color.Transparent
		Me.lbListini.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbListini.Location = New System.Drawing.Point(9, 8)
		Me.lbListini.Name = "lbListini"
		Me.lbListini.NTSDbField = ""
		Me.lbListini.Size = New System.Drawing.Size(53, 16)
		Me.lbListini.TabIndex = 48
		Me.lbListini.Text = "LISTINI"
		Me.lbListini.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lbListini.Tooltip = ""
		Me.lbListini.UseMnemonic = False
		Me.lbListini.Visible = False
		'
		'lbListPosiz
		'
		Me.lbListPosiz.BackColor = System.Drawing.Color.Transparent
		Me.lbListPosiz.Location = New System.Drawing.Point(148, 11)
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
		Me.cmdListSucc.ImagePath = ""
		Me.cmdListSucc.ImageText = ""
		Me.cmdListSucc.Location = New System.Drawing.Point(184, 6)
		Me.cmdListSucc.Name = "cmdListSucc"
		Me.cmdListSucc.NTSContextMenu = Nothing
		Me.cmdListSucc.Size = New System.Drawing.Size(69, 23)
		Me.cmdListSucc.TabIndex = 37
		Me.cmdListSucc.Text = "Successivo"
		'
		'cmdListPrec
		'
		Me.cmdListPrec.ImagePath = ""
		Me.cmdListPrec.ImageText = ""
		Me.cmdListPrec.Location = New System.Drawing.Point(78, 6)
		Me.cmdListPrec.Name = "cmdListPrec"
		Me.cmdListPrec.NTSContextMenu = Nothing
		Me.cmdListPrec.Size = New System.Drawing.Size(71, 23)
		Me.cmdListPrec.TabIndex = 36
		Me.cmdListPrec.Text = "Precedente"
		'
		'cmdListSelez
		'
		Me.cmdListSelez.ImagePath = ""
		Me.cmdListSelez.ImageText = ""
		Me.cmdListSelez.Location = New System.Drawing.Point(259, 6)
		Me.cmdListSelez.Name = "cmdListSelez"
		Me.cmdListSelez.NTSContextMenu = Nothing
		Me.cmdListSelez.Size = New System.Drawing.Size(113, 23)
		Me.cmdListSelez.TabIndex = 35
		Me.cmdListSelez.Text = "Seleziona"
		'
		'NtsTabPage10
		'
		Me.NtsTabPage10.AllowDrop = True
		Me.NtsTabPage10.Controls.Add(Me.pnDati10)
		Me.NtsTabPage10.Enable = True
		Me.NtsTabPage10.Name = "NtsTabPage10"
		Me.NtsTabPage10.Size = New System.Drawing.Size(783, 233)
		Me.NtsTabPage10.Text = "Dati - &10"
		'
		'pnDati10
		'
		Me.pnDati10.AllowDrop = True
		Me.pnDati10.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.pnDati10.Appearance.Options.UseBackColor = True
		Me.pnDati10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.pnDati10.Controls.Add(Me.pnCruscotti)
		Me.pnDati10.Cursor = System.Windows.Forms.Cursors.Default
		Me.pnDati10.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pnDati10.Location = New System.Drawing.Point(0, 0)
		Me.pnDati10.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
		Me.pnDati10.LookAndFeel.UseDefaultLookAndFeel = False
		Me.pnDati10.Name = "pnDati10"
		Me.pnDati10.NTSActiveTrasparency = True
		Me.pnDati10.Size = New System.Drawing.Size(783, 233)
		Me.pnDati10.TabIndex = 8
		Me.pnDati10.Text = "NtsPanel1"
		'
		'pnCruscotti
		'
		Me.pnCruscotti.AllowDrop = True
		Me.pnCruscotti.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.pnCruscotti.Appearance.Options.UseBackColor = True
		Me.pnCruscotti.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.pnCruscotti.Controls.Add(Me.pnCruscottiSxDw)
		Me.pnCruscotti.Controls.Add(Me.pnCruscottiDxDw)
		Me.pnCruscotti.Controls.Add(Me.pnCruscottiSxUp)
		Me.pnCruscotti.Controls.Add(Me.pnCruscottiDxUp)
		Me.pnCruscotti.Cursor = System.Windows.Forms.Cursors.Default
		Me.pnCruscotti.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pnCruscotti.Location = New System.Drawing.Point(0, 0)
		Me.pnCruscotti.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
		Me.pnCruscotti.LookAndFeel.UseDefaultLookAndFeel = False
		Me.pnCruscotti.Name = "pnCruscotti"
		Me.pnCruscotti.NTSActiveTrasparency = True
		Me.pnCruscotti.Size = New System.Drawing.Size(783, 233)
		Me.pnCruscotti.TabIndex = 8
		Me.pnCruscotti.Text = "Cruscotti"
		'
		'pnCruscottiSxDw
		'
		Me.pnCruscottiSxDw.AllowDrop = True
		Me.pnCruscottiSxDw.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.pnCruscottiSxDw.Appearance.Options.UseBackColor = True
		Me.pnCruscottiSxDw.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.pnCruscottiSxDw.Controls.Add(Me.ceCrusSxDw)
		Me.pnCruscottiSxDw.Controls.Add(Me.lbCrusSxDw)
		Me.pnCruscottiSxDw.Cursor = System.Windows.Forms.Cursors.Default
		Me.pnCruscottiSxDw.Location = New System.Drawing.Point(3, 110)
		Me.pnCruscottiSxDw.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
		Me.pnCruscottiSxDw.LookAndFeel.UseDefaultLookAndFeel = False
		Me.pnCruscottiSxDw.Name = "pnCruscottiSxDw"
		Me.pnCruscottiSxDw.NTSActiveTrasparency = True
		Me.pnCruscottiSxDw.Size = New System.Drawing.Size(388, 126)
		Me.pnCruscottiSxDw.TabIndex = 8
		Me.pnCruscottiSxDw.Text = "NtsPanel3"
		'
		'ceCrusSxDw
		'
		Me.ceCrusSxDw.Dock = System.Windows.Forms.DockStyle.Fill
		Me.ceCrusSxDw.lbValue = Nothing
		Me.ceCrusSxDw.Location = New System.Drawing.Point(0, 0)
		Me.ceCrusSxDw.MinimumSize = New System.Drawing.Size(50, 50)
		Me.ceCrusSxDw.Name = "ceCrusSxDw"
		Me.ceCrusSxDw.Size = New System.Drawing.Size(388, 106)
		Me.ceCrusSxDw.strNomeCampo = ""
		Me.ceCrusSxDw.TabIndex = 22
		'
		'lbCrusSxDw
		'
		Me.lbCrusSxDw.BackColor = System.Drawing.Color.Transparent
		Me.lbCrusSxDw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbCrusSxDw.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.lbCrusSxDw.Location = New System.Drawing.Point(0, 106)
		Me.lbCrusSxDw.Name = "lbCrusSxDw"
		Me.lbCrusSxDw.NTSDbField = ""
		Me.lbCrusSxDw.Size = New System.Drawing.Size(388, 20)
		Me.lbCrusSxDw.TabIndex = 20
		Me.lbCrusSxDw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lbCrusSxDw.Tooltip = ""
		Me.lbCrusSxDw.UseMnemonic = False
		'
		'pnCruscottiDxDw
		'
		Me.pnCruscottiDxDw.AllowDrop = True
		Me.pnCruscottiDxDw.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.pnCruscottiDxDw.Appearance.Options.UseBackColor = True
		Me.pnCruscottiDxDw.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.pnCruscottiDxDw.Controls.Add(Me.ceCrusDxDw)
		Me.pnCruscottiDxDw.Controls.Add(Me.lbCrusDxDw)
		Me.pnCruscottiDxDw.Cursor = System.Windows.Forms.Cursors.Default
		Me.pnCruscottiDxDw.Location = New System.Drawing.Point(397, 110)
		Me.pnCruscottiDxDw.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
		Me.pnCruscottiDxDw.LookAndFeel.UseDefaultLookAndFeel = False
		Me.pnCruscottiDxDw.Name = "pnCruscottiDxDw"
		Me.pnCruscottiDxDw.NTSActiveTrasparency = True
		Me.pnCruscottiDxDw.Size = New System.Drawing.Size(389, 126)
		Me.pnCruscottiDxDw.TabIndex = 9
		Me.pnCruscottiDxDw.Text = "NtsPanel4"
		'
		'ceCrusDxDw
		'
		Me.ceCrusDxDw.Dock = System.Windows.Forms.DockStyle.Fill
		Me.ceCrusDxDw.lbValue = Nothing
		Me.ceCrusDxDw.Location = New System.Drawing.Point(0, 0)
		Me.ceCrusDxDw.MinimumSize = New System.Drawing.Size(50, 50)
		Me.ceCrusDxDw.Name = "ceCrusDxDw"
		Me.ceCrusDxDw.Size = New System.Drawing.Size(389, 106)
		Me.ceCrusDxDw.strNomeCampo = ""
		Me.ceCrusDxDw.TabIndex = 23
		'
		'lbCrusDxDw
		'
		Me.lbCrusDxDw.BackColor = System.Drawing.Color.Transparent
		Me.lbCrusDxDw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbCrusDxDw.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.lbCrusDxDw.Location = New System.Drawing.Point(0, 106)
		Me.lbCrusDxDw.Name = "lbCrusDxDw"
		Me.lbCrusDxDw.NTSDbField = ""
		Me.lbCrusDxDw.Size = New System.Drawing.Size(389, 20)
		Me.lbCrusDxDw.TabIndex = 21
		Me.lbCrusDxDw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lbCrusDxDw.Tooltip = ""
		Me.lbCrusDxDw.UseMnemonic = False
		'
		'pnCruscottiSxUp
		'
		Me.pnCruscottiSxUp.AllowDrop = True
		Me.pnCruscottiSxUp.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.pnCruscottiSxUp.Appearance.Options.UseBackColor = True
		Me.pnCruscottiSxUp.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.pnCruscottiSxUp.Controls.Add(Me.ceCrusSxUp)
		Me.pnCruscottiSxUp.Controls.Add(Me.lbCrusSxUp)
		Me.pnCruscottiSxUp.Cursor = System.Windows.Forms.Cursors.Default
		Me.pnCruscottiSxUp.Location = New System.Drawing.Point(3, 3)
		Me.pnCruscottiSxUp.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
		Me.pnCruscottiSxUp.LookAndFeel.UseDefaultLookAndFeel = False
		Me.pnCruscottiSxUp.Name = "pnCruscottiSxUp"
		Me.pnCruscottiSxUp.NTSActiveTrasparency = True
		Me.pnCruscottiSxUp.Size = New System.Drawing.Size(388, 107)
		Me.pnCruscottiSxUp.TabIndex = 7
		Me.pnCruscottiSxUp.Text = "NtsPanel1"
		'
		'ceCrusSxUp
		'
		Me.ceCrusSxUp.Dock = System.Windows.Forms.DockStyle.Fill
		Me.ceCrusSxUp.lbValue = Nothing
		Me.ceCrusSxUp.Location = New System.Drawing.Point(0, 0)
		Me.ceCrusSxUp.MinimumSize = New System.Drawing.Size(50, 50)
		Me.ceCrusSxUp.Name = "ceCrusSxUp"
		Me.ceCrusSxUp.Size = New System.Drawing.Size(388, 87)
		Me.ceCrusSxUp.strNomeCampo = ""
		Me.ceCrusSxUp.TabIndex = 21
		'
		'lbCrusSxUp
		'
		Me.lbCrusSxUp.BackColor = System.Drawing.Color.Transparent
		Me.lbCrusSxUp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbCrusSxUp.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.lbCrusSxUp.Location = New System.Drawing.Point(0, 87)
		Me.lbCrusSxUp.Name = "lbCrusSxUp"
		Me.lbCrusSxUp.NTSDbField = ""
		Me.lbCrusSxUp.Size = New System.Drawing.Size(388, 20)
		Me.lbCrusSxUp.TabIndex = 19
		Me.lbCrusSxUp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lbCrusSxUp.Tooltip = ""
		Me.lbCrusSxUp.UseMnemonic = False
		'
		'pnCruscottiDxUp
		'
		Me.pnCruscottiDxUp.AllowDrop = True
		Me.pnCruscottiDxUp.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.pnCruscottiDxUp.Appearance.Options.UseBackColor = True
		Me.pnCruscottiDxUp.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.pnCruscottiDxUp.Controls.Add(Me.ceCrusDxUp)
		Me.pnCruscottiDxUp.Controls.Add(Me.lbCrusDxUp)
		Me.pnCruscottiDxUp.Cursor = System.Windows.Forms.Cursors.Default
		Me.pnCruscottiDxUp.Location = New System.Drawing.Point(397, 3)
		Me.pnCruscottiDxUp.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
		Me.pnCruscottiDxUp.LookAndFeel.UseDefaultLookAndFeel = False
		Me.pnCruscottiDxUp.Name = "pnCruscottiDxUp"
		Me.pnCruscottiDxUp.NTSActiveTrasparency = True
		Me.pnCruscottiDxUp.Size = New System.Drawing.Size(386, 107)
		Me.pnCruscottiDxUp.TabIndex = 6
		Me.pnCruscottiDxUp.Text = "NtsPanel2"
		'
		'ceCrusDxUp
		'
		Me.ceCrusDxUp.Dock = System.Windows.Forms.DockStyle.Fill
		Me.ceCrusDxUp.lbValue = Nothing
		Me.ceCrusDxUp.Location = New System.Drawing.Point(0, 0)
		Me.ceCrusDxUp.MinimumSize = New System.Drawing.Size(50, 50)
		Me.ceCrusDxUp.Name = "ceCrusDxUp"
		Me.ceCrusDxUp.Size = New System.Drawing.Size(386, 87)
		Me.ceCrusDxUp.strNomeCampo = ""
		Me.ceCrusDxUp.TabIndex = 22
		'
		'lbCrusDxUp
		'
		Me.lbCrusDxUp.BackColor = System.Drawing.Color.Transparent
		Me.lbCrusDxUp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbCrusDxUp.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.lbCrusDxUp.Location = New System.Drawing.Point(0, 87)
		Me.lbCrusDxUp.Name = "lbCrusDxUp"
		Me.lbCrusDxUp.NTSDbField = ""
		Me.lbCrusDxUp.Size = New System.Drawing.Size(386, 20)
		Me.lbCrusDxUp.TabIndex = 20
		Me.lbCrusDxUp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lbCrusDxUp.Tooltip = ""
		Me.lbCrusDxUp.UseMnemonic = False
		'
		'NtsTabPage11
		'
		Me.NtsTabPage11.AllowDrop = True
		Me.NtsTabPage11.Controls.Add(Me.pnDati11)
		Me.NtsTabPage11.Enable = True
		Me.NtsTabPage11.Name = "NtsTabPage11"
		Me.NtsTabPage11.Size = New System.Drawing.Size(783, 233)
		Me.NtsTabPage11.Text = "Dati - 11"
		'
		'pnDati11
		'
		Me.pnDati11.AllowDrop = True
		Me.pnDati11.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.pnDati11.Appearance.Options.UseBackColor = True
		Me.pnDati11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.pnDati11.Controls.Add(Me.pnGrafici)
		Me.pnDati11.Cursor = System.Windows.Forms.Cursors.Default
		Me.pnDati11.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pnDati11.Location = New System.Drawing.Point(0, 0)
		Me.pnDati11.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
		Me.pnDati11.LookAndFeel.UseDefaultLookAndFeel = False
		Me.pnDati11.Name = "pnDati11"
		Me.pnDati11.NTSActiveTrasparency = True
		Me.pnDati11.Size = New System.Drawing.Size(783, 233)
		Me.pnDati11.TabIndex = 9
		Me.pnDati11.Text = "NtsPanel1"
		'
		'pnGrafici
		'
		Me.pnGrafici.AllowDrop = True
		Me.pnGrafici.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.pnGrafici.Appearance.Options.UseBackColor = True
		Me.pnGrafici.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.pnGrafici.Controls.Add(Me.pnGraficiBottomSx)
		Me.pnGrafici.Controls.Add(Me.pnGraficiBottomDx)
		Me.pnGrafici.Controls.Add(Me.pnGraficiTopSx)
		Me.pnGrafici.Controls.Add(Me.pnGraficiTopDx)
		Me.pnGrafici.Cursor = System.Windows.Forms.Cursors.Default
		Me.pnGrafici.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pnGrafici.Location = New System.Drawing.Point(0, 0)
		Me.pnGrafici.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
		Me.pnGrafici.LookAndFeel.UseDefaultLookAndFeel = False
		Me.pnGrafici.Name = "pnGrafici"
		Me.pnGrafici.NTSActiveTrasparency = True
		Me.pnGrafici.Size = New System.Drawing.Size(783, 233)
		Me.pnGrafici.TabIndex = 8
		Me.pnGrafici.Text = "Grafici"
		'
		'pnGraficiBottomSx
		'
		Me.pnGraficiBottomSx.AllowDrop = True
		Me.pnGraficiBottomSx.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.pnGraficiBottomSx.Appearance.Options.UseBackColor = True
		Me.pnGraficiBottomSx.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.pnGraficiBottomSx.Controls.Add(Me.ceGraphBottomSx)
		Me.pnGraficiBottomSx.Controls.Add(Me.lbGrafBottomSx)
		Me.pnGraficiBottomSx.Cursor = System.Windows.Forms.Cursors.Default
		Me.pnGraficiBottomSx.Location = New System.Drawing.Point(3, 110)
		Me.pnGraficiBottomSx.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
		Me.pnGraficiBottomSx.LookAndFeel.UseDefaultLookAndFeel = False
		Me.pnGraficiBottomSx.Name = "pnGraficiBottomSx"
		Me.pnGraficiBottomSx.NTSActiveTrasparency = True
		Me.pnGraficiBottomSx.Size = New System.Drawing.Size(388, 126)
		Me.pnGraficiBottomSx.TabIndex = 8
		Me.pnGraficiBottomSx.Text = "NtsPanel3"
		'
		'ceGraphBottomSx
		'
		Me.ceGraphBottomSx.Dock = System.Windows.Forms.DockStyle.Fill
		Me.ceGraphBottomSx.Location = New System.Drawing.Point(0, 0)
		Me.ceGraphBottomSx.Name = "ceGraphBottomSx"
		Me.ceGraphBottomSx.Size = New System.Drawing.Size(388, 106)
		Me.ceGraphBottomSx.strNomeCampo = ""
		Me.ceGraphBottomSx.TabIndex = 89
		'
		'lbGrafBottomSx
		'
		Me.lbGrafBottomSx.BackColor = System.Drawing.Color.Transparent
		Me.lbGrafBottomSx.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbGrafBottomSx.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.lbGrafBottomSx.Location = New System.Drawing.Point(0, 106)
		Me.lbGrafBottomSx.Name = "lbGrafBottomSx"
		Me.lbGrafBottomSx.NTSDbField = ""
		Me.lbGrafBottomSx.Size = New System.Drawing.Size(388, 20)
		Me.lbGrafBottomSx.TabIndex = 20
		Me.lbGrafBottomSx.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lbGrafBottomSx.Tooltip = ""
		Me.lbGrafBottomSx.UseMnemonic = False
		'
		'pnGraficiBottomDx
		'
		Me.pnGraficiBottomDx.AllowDrop = True
		Me.pnGraficiBottomDx.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.pnGraficiBottomDx.Appearance.Options.UseBackColor = True
		Me.pnGraficiBottomDx.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.pnGraficiBottomDx.Controls.Add(Me.ceGraphBottomDx)
		Me.pnGraficiBottomDx.Controls.Add(Me.lbGrafBottomDx)
		Me.pnGraficiBottomDx.Cursor = System.Windows.Forms.Cursors.Default
		Me.pnGraficiBottomDx.Location = New System.Drawing.Point(397, 110)
		Me.pnGraficiBottomDx.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
		Me.pnGraficiBottomDx.LookAndFeel.UseDefaultLookAndFeel = False
		Me.pnGraficiBottomDx.Name = "pnGraficiBottomDx"
		Me.pnGraficiBottomDx.NTSActiveTrasparency = True
		Me.pnGraficiBottomDx.Size = New System.Drawing.Size(389, 126)
		Me.pnGraficiBottomDx.TabIndex = 9
		Me.pnGraficiBottomDx.Text = "NtsPanel4"
		'
		'ceGraphBottomDx
		'
		Me.ceGraphBottomDx.Dock = System.Windows.Forms.DockStyle.Fill
		Me.ceGraphBottomDx.Location = New System.Drawing.Point(0, 0)
		Me.ceGraphBottomDx.Name = "ceGraphBottomDx"
		Me.ceGraphBottomDx.Size = New System.Drawing.Size(389, 106)
		Me.ceGraphBottomDx.strNomeCampo = ""
		Me.ceGraphBottomDx.TabIndex = 89
		'
		'lbGrafBottomDx
		'
		Me.lbGrafBottomDx.BackColor = System.Drawing.Color.Transparent
		Me.lbGrafBottomDx.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbGrafBottomDx.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.lbGrafBottomDx.Location = New System.Drawing.Point(0, 106)
		Me.lbGrafBottomDx.Name = "lbGrafBottomDx"
		Me.lbGrafBottomDx.NTSDbField = ""
		Me.lbGrafBottomDx.Size = New System.Drawing.Size(389, 20)
		Me.lbGrafBottomDx.TabIndex = 21
		Me.lbGrafBottomDx.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lbGrafBottomDx.Tooltip = ""
		Me.lbGrafBottomDx.UseMnemonic = False
		'
		'pnGraficiTopSx
		'
		Me.pnGraficiTopSx.AllowDrop = True
		Me.pnGraficiTopSx.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.pnGraficiTopSx.Appearance.Options.UseBackColor = True
		Me.pnGraficiTopSx.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.pnGraficiTopSx.Controls.Add(Me.ceGraphTopSx)
		Me.pnGraficiTopSx.Controls.Add(Me.lbGrafTopSx)
		Me.pnGraficiTopSx.Cursor = System.Windows.Forms.Cursors.Default
		Me.pnGraficiTopSx.Location = New System.Drawing.Point(3, 3)
		Me.pnGraficiTopSx.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
		Me.pnGraficiTopSx.LookAndFeel.UseDefaultLookAndFeel = False
		Me.pnGraficiTopSx.Name = "pnGraficiTopSx"
		Me.pnGraficiTopSx.NTSActiveTrasparency = True
		Me.pnGraficiTopSx.Size = New System.Drawing.Size(388, 107)
		Me.pnGraficiTopSx.TabIndex = 7
		Me.pnGraficiTopSx.Text = "NtsPanel1"
		'
		'ceGraphTopSx
		'
		Me.ceGraphTopSx.Dock = System.Windows.Forms.DockStyle.Fill
		Me.ceGraphTopSx.Location = New System.Drawing.Point(0, 0)
		Me.ceGraphTopSx.Name = "ceGraphTopSx"
		Me.ceGraphTopSx.Size = New System.Drawing.Size(388, 87)
		Me.ceGraphTopSx.strNomeCampo = ""
		Me.ceGraphTopSx.TabIndex = 88
		'
		'lbGrafTopSx
		'
		Me.lbGrafTopSx.BackColor = System.Drawing.Color.Transparent
		Me.lbGrafTopSx.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbGrafTopSx.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.lbGrafTopSx.Location = New System.Drawing.Point(0, 87)
		Me.lbGrafTopSx.Name = "lbGrafTopSx"
		Me.lbGrafTopSx.NTSDbField = ""
		Me.lbGrafTopSx.Size = New System.Drawing.Size(388, 20)
		Me.lbGrafTopSx.TabIndex = 19
		Me.lbGrafTopSx.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lbGrafTopSx.Tooltip = ""
		Me.lbGrafTopSx.UseMnemonic = False
		'
		'pnGraficiTopDx
		'
		Me.pnGraficiTopDx.AllowDrop = True
		Me.pnGraficiTopDx.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.pnGraficiTopDx.Appearance.Options.UseBackColor = True
		Me.pnGraficiTopDx.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.pnGraficiTopDx.Controls.Add(Me.ceGraphTopDx)
		Me.pnGraficiTopDx.Controls.Add(Me.lbGrafTopDx)
		Me.pnGraficiTopDx.Cursor = System.Windows.Forms.Cursors.Default
		Me.pnGraficiTopDx.Location = New System.Drawing.Point(397, 3)
		Me.pnGraficiTopDx.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
		Me.pnGraficiTopDx.LookAndFeel.UseDefaultLookAndFeel = False
		Me.pnGraficiTopDx.Name = "pnGraficiTopDx"
		Me.pnGraficiTopDx.NTSActiveTrasparency = True
		Me.pnGraficiTopDx.Size = New System.Drawing.Size(386, 107)
		Me.pnGraficiTopDx.TabIndex = 6
		Me.pnGraficiTopDx.Text = "NtsPanel2"
		'
		'ceGraphTopDx
		'
		Me.ceGraphTopDx.Dock = System.Windows.Forms.DockStyle.Fill
		Me.ceGraphTopDx.Location = New System.Drawing.Point(0, 0)
		Me.ceGraphTopDx.Name = "ceGraphTopDx"
		Me.ceGraphTopDx.Size = New System.Drawing.Size(386, 87)
		Me.ceGraphTopDx.strNomeCampo = ""
		Me.ceGraphTopDx.TabIndex = 89
		'
		'lbGrafTopDx
		'
		Me.lbGrafTopDx.BackColor = System.Drawing.Color.Transparent
		Me.lbGrafTopDx.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbGrafTopDx.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.lbGrafTopDx.Location = New System.Drawing.Point(0, 87)
		Me.lbGrafTopDx.Name = "lbGrafTopDx"
		Me.lbGrafTopDx.NTSDbField = ""
		Me.lbGrafTopDx.Size = New System.Drawing.Size(386, 20)
		Me.lbGrafTopDx.TabIndex = 20
		Me.lbGrafTopDx.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lbGrafTopDx.Tooltip = ""
		Me.lbGrafTopDx.UseMnemonic = False
		'
		'splitterMain
		'
		Me.splitterMain.BackColor = System.Drawing.Color.Silver
		Me.splitterMain.Dock = System.Windows.Forms.DockStyle.Top
		Me.splitterMain.Location = New System.Drawing.Point(0, 280)
		Me.splitterMain.Name = "splitterMain"
		Me.splitterMain.Size = New System.Drawing.Size(792, 5)
		Me.splitterMain.TabIndex = 7
		Me.splitterMain.TabStop = False
		'
		'tmTimer
		'
		Me.tmTimer.Enabled = True
		Me.tmTimer.Interval = 60
		'
		'FRMDKKONS
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.ClientSize = New System.Drawing.Size(792, 543)
		Me.Controls.Add(Me.splitterMain)
		Me.Controls.Add(Me.pnMainBottom)
		Me.Controls.Add(Me.pnMainTop)
		Me.Controls.Add(Me.barDockControlLeft)
		Me.Controls.Add(Me.barDockControlRight)
		Me.Controls.Add(Me.barDockControlBottom)
		Me.Controls.Add(Me.barDockControlTop)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Name = "FRMDKKONS"
		Me.NTSLastControlFocussed = Me.grProp
		Me.Text = "DESKTOP CONSOLLE"
		CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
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
		Me.pnContoTop.PerformLayout()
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
		Me.pnOrdiniTop.PerformLayout()
		Me.NtsTabPage3.ResumeLayout(False)
		CType(Me.pnDati3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnDati3.ResumeLayout(False)
		CType(Me.pnProposte, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnProposte.ResumeLayout(False)
		CType(Me.pnPropBottom, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnPropBottom.ResumeLayout(False)
		CType(Me.grProp, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grvProp, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pnPropTop, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnPropTop.ResumeLayout(False)
		Me.pnPropTop.PerformLayout()
		Me.NtsTabPage4.ResumeLayout(False)
		CType(Me.pnDati4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnDati4.ResumeLayout(False)
		CType(Me.pnLavorazioni, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnLavorazioni.ResumeLayout(False)
		CType(Me.pnLavBottom, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnLavBottom.ResumeLayout(False)
		CType(Me.grLav, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grvLav, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pnLavTop, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnLavTop.ResumeLayout(False)
		Me.pnLavTop.PerformLayout()
		Me.NtsTabPage5.ResumeLayout(False)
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
		Me.NTSTabpageA.ResumeLayout(False)
		CType(Me.pnDatiA, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnDatiA.ResumeLayout(False)
		CType(Me.pnAgenda, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnAgenda.ResumeLayout(False)
		Me.NTSTabpageB.ResumeLayout(False)
		CType(Me.pnDatiB, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnDatiB.ResumeLayout(False)
		CType(Me.pnPosta, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnPosta.ResumeLayout(False)
		Me.NTSTabPageC.ResumeLayout(False)
		CType(Me.pnDatiC, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnDatiC.ResumeLayout(False)
		CType(Me.pnOfferte, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnOfferte.ResumeLayout(False)
		CType(Me.pnOfferteBottom, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnOfferteBottom.ResumeLayout(False)
		CType(Me.grOff, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grvOff, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pnOfferteTop, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnOfferteTop.ResumeLayout(False)
		Me.pnOfferteTop.PerformLayout()
		Me.NtsTabPage9.ResumeLayout(False)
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
		Me.pnScoTop.PerformLayout()
		CType(Me.pnMainTop, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnMainTop.ResumeLayout(False)
		CType(Me.pnMainBottom, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnMainBottom.ResumeLayout(False)
		CType(Me.tsKonsBottom, System.ComponentModel.ISupportInitialize).EndInit()
		Me.tsKonsBottom.ResumeLayout(False)
		Me.NtsTabPage6.ResumeLayout(False)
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
		Me.pnMagazTop.PerformLayout()
		Me.NtsTabPage7.ResumeLayout(False)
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
		Me.NtsTabPage8.ResumeLayout(False)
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
		Me.pnListTop.PerformLayout()
		Me.NtsTabPage10.ResumeLayout(False)
		CType(Me.pnDati10, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnDati10.ResumeLayout(False)
		CType(Me.pnCruscotti, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnCruscotti.ResumeLayout(False)
		CType(Me.pnCruscottiSxDw, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnCruscottiSxDw.ResumeLayout(False)
		CType(Me.pnCruscottiDxDw, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnCruscottiDxDw.ResumeLayout(False)
		CType(Me.pnCruscottiSxUp, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnCruscottiSxUp.ResumeLayout(False)
		CType(Me.pnCruscottiDxUp, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnCruscottiDxUp.ResumeLayout(False)
		Me.NtsTabPage11.ResumeLayout(False)
		CType(Me.pnDati11, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnDati11.ResumeLayout(False)
		CType(Me.pnGrafici, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnGrafici.ResumeLayout(False)
		CType(Me.pnGraficiBottomSx, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnGraficiBottomSx.ResumeLayout(False)
		CType(Me.pnGraficiBottomDx, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnGraficiBottomDx.ResumeLayout(False)
		CType(Me.pnGraficiTopSx, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnGraficiTopSx.ResumeLayout(False)
		CType(Me.pnGraficiTopDx, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnGraficiTopDx.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

#End Region

End Class
