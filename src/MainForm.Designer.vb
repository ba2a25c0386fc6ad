<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
	Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
		Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
		Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
		Me.Bar1 = New DevExpress.XtraBars.Bar
		Me.toolbarAll = New DevExpress.XtraBars.BarLargeButtonItem
		Me.toolbarBusiness = New DevExpress.XtraBars.BarLargeButtonItem
		Me.toolbarEducation = New DevExpress.XtraBars.BarLargeButtonItem
		Me.toolbarEntertainment = New DevExpress.XtraBars.BarLargeButtonItem
		Me.toolbarGovernment = New DevExpress.XtraBars.BarLargeButtonItem
		Me.toolbarKids = New DevExpress.XtraBars.BarLargeButtonItem
		Me.toolbarLifestyle = New DevExpress.XtraBars.BarLargeButtonItem
		Me.toolbarMiscellaneous = New DevExpress.XtraBars.BarLargeButtonItem
		Me.toolbarMovie = New DevExpress.XtraBars.BarLargeButtonItem
		Me.toolbarMusic = New DevExpress.XtraBars.BarLargeButtonItem
		Me.toolbarNews = New DevExpress.XtraBars.BarLargeButtonItem
		Me.toolbarReligious = New DevExpress.XtraBars.BarLargeButtonItem
		Me.toolbarShopping = New DevExpress.XtraBars.BarLargeButtonItem
		Me.toolbarSport = New DevExpress.XtraBars.BarLargeButtonItem
		Me.toolbarWeather = New DevExpress.XtraBars.BarLargeButtonItem
		Me.toolbarExit = New DevExpress.XtraBars.BarLargeButtonItem
		Me.Bar2 = New DevExpress.XtraBars.Bar
		Me.mainmenuitemFile = New DevExpress.XtraBars.BarSubItem
		Me.submenuExit = New DevExpress.XtraBars.BarButtonItem
		Me.mainmenuitemView = New DevExpress.XtraBars.BarSubItem
		Me.submenuSkins = New DevExpress.XtraBars.BarSubItem
		Me.submenuCaramel = New DevExpress.XtraBars.BarButtonItem
		Me.submenuMoneyTwins = New DevExpress.XtraBars.BarButtonItem
		Me.submenuLilian = New DevExpress.XtraBars.BarButtonItem
		Me.submenuTheAsphaltWorld = New DevExpress.XtraBars.BarButtonItem
		Me.submenuiMaginary = New DevExpress.XtraBars.BarButtonItem
		Me.submenuBlack = New DevExpress.XtraBars.BarButtonItem
		Me.submenuBlue = New DevExpress.XtraBars.BarButtonItem
		Me.submenuCoffee = New DevExpress.XtraBars.BarButtonItem
		Me.submenuLiquidSky = New DevExpress.XtraBars.BarButtonItem
		Me.submenuLondonLiquidSky = New DevExpress.XtraBars.BarButtonItem
		Me.submenuGlassOceans = New DevExpress.XtraBars.BarButtonItem
		Me.submenuStardust = New DevExpress.XtraBars.BarButtonItem
		Me.mainmenuitemFavorites = New DevExpress.XtraBars.BarSubItem
		Me.submenuAddFavorite = New DevExpress.XtraBars.BarButtonItem
		Me.mainmenuitemHelp = New DevExpress.XtraBars.BarSubItem
		Me.submenuHelp = New DevExpress.XtraBars.BarButtonItem
		Me.submenuAbout = New DevExpress.XtraBars.BarButtonItem
		Me.Bar3 = New DevExpress.XtraBars.Bar
		Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
		Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
		Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
		Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
		Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl
		Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
		Me.tabpageChannels = New DevExpress.XtraTab.XtraTabPage
		Me.listboxChannels = New DevExpress.XtraEditors.ListBoxControl
		Me.tabpageFavorites = New DevExpress.XtraTab.XtraTabPage
		Me.listboxFavorites = New DevExpress.XtraEditors.ListBoxControl
		Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl
		Me.wmp = New AxWMPLib.AxWindowsMediaPlayer
		Me.pbAffiliate = New System.Windows.Forms.PictureBox
		Me.cmbAffiliate = New DevExpress.XtraEditors.LookUpEdit
		Me.tmrRotatorBanner = New System.Windows.Forms.Timer(Me.components)
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SplitContainerControl1.SuspendLayout()
		CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.XtraTabControl1.SuspendLayout()
		Me.tabpageChannels.SuspendLayout()
		CType(Me.listboxChannels, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.tabpageFavorites.SuspendLayout()
		CType(Me.listboxFavorites, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SplitContainerControl2.SuspendLayout()
		CType(Me.wmp, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.pbAffiliate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmbAffiliate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'DefaultLookAndFeel1
		'
		Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Blue"
		'
		'BarManager1
		'
		Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2, Me.Bar3})
		Me.BarManager1.DockControls.Add(Me.barDockControlTop)
		Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
		Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
		Me.BarManager1.DockControls.Add(Me.barDockControlRight)
		Me.BarManager1.Form = Me
		Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.toolbarBusiness, Me.toolbarEducation, Me.toolbarEntertainment, Me.toolbarAll, Me.toolbarGovernment, Me.toolbarWeather, Me.toolbarShopping, Me.toolbarSport, Me.toolbarMiscellaneous, Me.toolbarLifestyle, Me.toolbarKids, Me.toolbarMovie, Me.toolbarMusic, Me.toolbarNews, Me.toolbarReligious, Me.mainmenuitemFile, Me.mainmenuitemView, Me.mainmenuitemFavorites, Me.mainmenuitemHelp, Me.submenuAddFavorite, Me.submenuHelp, Me.submenuAbout, Me.submenuSkins, Me.submenuCoffee, Me.submenuBlack, Me.submenuBlue, Me.submenuExit, Me.submenuCaramel, Me.submenuMoneyTwins, Me.submenuLilian, Me.submenuTheAsphaltWorld, Me.submenuiMaginary, Me.submenuLiquidSky, Me.submenuLondonLiquidSky, Me.submenuGlassOceans, Me.submenuStardust, Me.toolbarExit})
		Me.BarManager1.MainMenu = Me.Bar2
		Me.BarManager1.MaxItemId = 38
		Me.BarManager1.StatusBar = Me.Bar3
		'
		'Bar1
		'
		Me.Bar1.BarName = "Tool Bar"
		Me.Bar1.DockCol = 0
		Me.Bar1.DockRow = 1
		Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
		Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.toolbarAll), New DevExpress.XtraBars.LinkPersistInfo(Me.toolbarBusiness, True), New DevExpress.XtraBars.LinkPersistInfo(Me.toolbarEducation), New DevExpress.XtraBars.LinkPersistInfo(Me.toolbarEntertainment), New DevExpress.XtraBars.LinkPersistInfo(Me.toolbarGovernment), New DevExpress.XtraBars.LinkPersistInfo(Me.toolbarKids), New DevExpress.XtraBars.LinkPersistInfo(Me.toolbarLifestyle), New DevExpress.XtraBars.LinkPersistInfo(Me.toolbarMiscellaneous), New DevExpress.XtraBars.LinkPersistInfo(Me.toolbarMovie), New DevExpress.XtraBars.LinkPersistInfo(Me.toolbarMusic), New DevExpress.XtraBars.LinkPersistInfo(Me.toolbarNews), New DevExpress.XtraBars.LinkPersistInfo(Me.toolbarReligious), New DevExpress.XtraBars.LinkPersistInfo(Me.toolbarShopping), New DevExpress.XtraBars.LinkPersistInfo(Me.toolbarSport), New DevExpress.XtraBars.LinkPersistInfo(Me.toolbarWeather), New DevExpress.XtraBars.LinkPersistInfo(Me.toolbarExit, True)})
		Me.Bar1.OptionsBar.AllowQuickCustomization = False
		Me.Bar1.OptionsBar.DisableClose = True
		Me.Bar1.OptionsBar.DisableCustomization = True
		Me.Bar1.OptionsBar.UseWholeRow = True
		Me.Bar1.Text = "Tool bar"
		'
		'toolbarAll
		'
		Me.toolbarAll.Caption = "All channels"
		Me.toolbarAll.Glyph = My.Resources.Resources.All
		Me.toolbarAll.Id = 3
		Me.toolbarAll.Name = "toolbarAll"
		Me.toolbarAll.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'toolbarBusiness
		'
		Me.toolbarBusiness.Caption = "Business"
		Me.toolbarBusiness.Glyph = My.Resources.Resources.businesses
		Me.toolbarBusiness.Id = 0
		Me.toolbarBusiness.Name = "toolbarBusiness"
		Me.toolbarBusiness.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'toolbarEducation
		'
		Me.toolbarEducation.Caption = "Education"
		Me.toolbarEducation.Glyph = My.Resources.Resources.education
		Me.toolbarEducation.Id = 1
		Me.toolbarEducation.Name = "toolbarEducation"
		Me.toolbarEducation.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'toolbarEntertainment
		'
		Me.toolbarEntertainment.Caption = "Entertainment"
		Me.toolbarEntertainment.Glyph = My.Resources.Resources.entertainment
		Me.toolbarEntertainment.Id = 2
		Me.toolbarEntertainment.Name = "toolbarEntertainment"
		Me.toolbarEntertainment.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'toolbarGovernment
		'
		Me.toolbarGovernment.Caption = "Government"
		Me.toolbarGovernment.Glyph = My.Resources.Resources.Governmentt
		Me.toolbarGovernment.Id = 4
		Me.toolbarGovernment.Name = "toolbarGovernment"
		Me.toolbarGovernment.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'toolbarKids
		'
		Me.toolbarKids.Caption = "Kids"
		Me.toolbarKids.Glyph = My.Resources.Resources.cartoon
		Me.toolbarKids.Id = 10
		Me.toolbarKids.Name = "toolbarKids"
		Me.toolbarKids.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'toolbarLifestyle
		'
		Me.toolbarLifestyle.Caption = "Lifestyle"
		Me.toolbarLifestyle.Glyph = My.Resources.Resources.fashion
		Me.toolbarLifestyle.Id = 9
		Me.toolbarLifestyle.Name = "toolbarLifestyle"
		Me.toolbarLifestyle.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'toolbarMiscellaneous
		'
		Me.toolbarMiscellaneous.Caption = "Miscellaneous"
		Me.toolbarMiscellaneous.Glyph = My.Resources.Resources.miscells
		Me.toolbarMiscellaneous.Id = 8
		Me.toolbarMiscellaneous.Name = "toolbarMiscellaneous"
		Me.toolbarMiscellaneous.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'toolbarMovie
		'
		Me.toolbarMovie.Caption = "Movie"
		Me.toolbarMovie.Glyph = My.Resources.Resources.movieclip
		Me.toolbarMovie.Id = 11
		Me.toolbarMovie.Name = "toolbarMovie"
		Me.toolbarMovie.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'toolbarMusic
		'
		Me.toolbarMusic.Caption = "Music"
		Me.toolbarMusic.Glyph = My.Resources.Resources.ipod
		Me.toolbarMusic.Id = 12
		Me.toolbarMusic.Name = "toolbarMusic"
		Me.toolbarMusic.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'toolbarNews
		'
		Me.toolbarNews.Caption = "News"
		Me.toolbarNews.Glyph = My.Resources.Resources.news
		Me.toolbarNews.Id = 13
		Me.toolbarNews.Name = "toolbarNews"
		Me.toolbarNews.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'toolbarReligious
		'
		Me.toolbarReligious.Caption = "Religious"
		Me.toolbarReligious.Glyph = My.Resources.Resources.Bell
		Me.toolbarReligious.Id = 14
		Me.toolbarReligious.Name = "toolbarReligious"
		Me.toolbarReligious.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'toolbarShopping
		'
		Me.toolbarShopping.Caption = "Shopping"
		Me.toolbarShopping.Glyph = My.Resources.Resources.euro
		Me.toolbarShopping.Id = 6
		Me.toolbarShopping.Name = "toolbarShopping"
		Me.toolbarShopping.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'toolbarSport
		'
		Me.toolbarSport.Caption = "Sport"
		Me.toolbarSport.Glyph = My.Resources.Resources.Basketball
		Me.toolbarSport.Id = 7
		Me.toolbarSport.Name = "toolbarSport"
		Me.toolbarSport.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'toolbarWeather
		'
		Me.toolbarWeather.Caption = "Weather"
		Me.toolbarWeather.Glyph = My.Resources.Resources.Weather
		Me.toolbarWeather.Id = 5
		Me.toolbarWeather.Name = "toolbarWeather"
		Me.toolbarWeather.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'toolbarExit
		'
		Me.toolbarExit.Caption = "Exit"
		Me.toolbarExit.Glyph = My.Resources.Resources.IzlezOdProgramata
		Me.toolbarExit.Id = 37
		Me.toolbarExit.Name = "toolbarExit"
		Me.toolbarExit.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'Bar2
		'
		Me.Bar2.BarName = "Manin Menu"
		Me.Bar2.DockCol = 0
		Me.Bar2.DockRow = 0
		Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
		Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.mainmenuitemFile), New DevExpress.XtraBars.LinkPersistInfo(Me.mainmenuitemView), New DevExpress.XtraBars.LinkPersistInfo(Me.mainmenuitemFavorites), New DevExpress.XtraBars.LinkPersistInfo(Me.mainmenuitemHelp)})
		Me.Bar2.OptionsBar.AllowQuickCustomization = False
		Me.Bar2.OptionsBar.DisableClose = True
		Me.Bar2.OptionsBar.DisableCustomization = True
		Me.Bar2.OptionsBar.DrawDragBorder = False
		Me.Bar2.OptionsBar.MultiLine = True
		Me.Bar2.OptionsBar.UseWholeRow = True
		Me.Bar2.Text = "Main menu"
		'
		'mainmenuitemFile
		'
		Me.mainmenuitemFile.Caption = "File"
		Me.mainmenuitemFile.Id = 15
		Me.mainmenuitemFile.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.submenuExit)})
		Me.mainmenuitemFile.Name = "mainmenuitemFile"
		'
		'submenuExit
		'
		Me.submenuExit.Caption = "Exit"
		Me.submenuExit.Id = 27
		Me.submenuExit.Name = "submenuExit"
		'
		'mainmenuitemView
		'
		Me.mainmenuitemView.Caption = "View"
		Me.mainmenuitemView.Id = 16
		Me.mainmenuitemView.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.submenuSkins)})
		Me.mainmenuitemView.Name = "mainmenuitemView"
		'
		'submenuSkins
		'
		Me.submenuSkins.Caption = "Skins"
		Me.submenuSkins.Id = 23
		Me.submenuSkins.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.submenuCaramel), New DevExpress.XtraBars.LinkPersistInfo(Me.submenuMoneyTwins), New DevExpress.XtraBars.LinkPersistInfo(Me.submenuLilian), New DevExpress.XtraBars.LinkPersistInfo(Me.submenuTheAsphaltWorld), New DevExpress.XtraBars.LinkPersistInfo(Me.submenuiMaginary), New DevExpress.XtraBars.LinkPersistInfo(Me.submenuBlack), New DevExpress.XtraBars.LinkPersistInfo(Me.submenuBlue), New DevExpress.XtraBars.LinkPersistInfo(Me.submenuCoffee), New DevExpress.XtraBars.LinkPersistInfo(Me.submenuLiquidSky), New DevExpress.XtraBars.LinkPersistInfo(Me.submenuLondonLiquidSky), New DevExpress.XtraBars.LinkPersistInfo(Me.submenuGlassOceans), New DevExpress.XtraBars.LinkPersistInfo(Me.submenuStardust)})
		Me.submenuSkins.Name = "submenuSkins"
		'
		'submenuCaramel
		'
		Me.submenuCaramel.Caption = "Caramel"
		Me.submenuCaramel.Id = 28
		Me.submenuCaramel.Name = "submenuCaramel"
		Me.submenuCaramel.Tag = "Caramel"
		'
		'submenuMoneyTwins
		'
		Me.submenuMoneyTwins.Caption = "Money Twins"
		Me.submenuMoneyTwins.Id = 29
		Me.submenuMoneyTwins.Name = "submenuMoneyTwins"
		Me.submenuMoneyTwins.Tag = "Money Twins"
		'
		'submenuLilian
		'
		Me.submenuLilian.Caption = "Lilian"
		Me.submenuLilian.Id = 30
		Me.submenuLilian.Name = "submenuLilian"
		Me.submenuLilian.Tag = "Lilian"
		'
		'submenuTheAsphaltWorld
		'
		Me.submenuTheAsphaltWorld.Caption = "The Asphalt World"
		Me.submenuTheAsphaltWorld.Id = 31
		Me.submenuTheAsphaltWorld.Name = "submenuTheAsphaltWorld"
		Me.submenuTheAsphaltWorld.Tag = "The Asphalt World"
		'
		'submenuiMaginary
		'
		Me.submenuiMaginary.Caption = "iMaginary"
		Me.submenuiMaginary.Id = 32
		Me.submenuiMaginary.Name = "submenuiMaginary"
		Me.submenuiMaginary.Tag = "iMaginary"
		'
		'submenuBlack
		'
		Me.submenuBlack.Caption = "Black"
		Me.submenuBlack.Id = 25
		Me.submenuBlack.Name = "submenuBlack"
		Me.submenuBlack.Tag = "Black"
		'
		'submenuBlue
		'
		Me.submenuBlue.Caption = "Blue"
		Me.submenuBlue.Id = 26
		Me.submenuBlue.Name = "submenuBlue"
		Me.submenuBlue.Tag = "Blue"
		'
		'submenuCoffee
		'
		Me.submenuCoffee.Caption = "Coffee"
		Me.submenuCoffee.Id = 24
		Me.submenuCoffee.Name = "submenuCoffee"
		Me.submenuCoffee.Tag = "Coffee"
		'
		'submenuLiquidSky
		'
		Me.submenuLiquidSky.Caption = "Liquid Sky"
		Me.submenuLiquidSky.Id = 33
		Me.submenuLiquidSky.Name = "submenuLiquidSky"
		Me.submenuLiquidSky.Tag = "Liquid Sky"
		'
		'submenuLondonLiquidSky
		'
		Me.submenuLondonLiquidSky.Caption = "London Liquid Sky"
		Me.submenuLondonLiquidSky.Id = 34
		Me.submenuLondonLiquidSky.Name = "submenuLondonLiquidSky"
		Me.submenuLondonLiquidSky.Tag = "London Liquid Sky"
		'
		'submenuGlassOceans
		'
		Me.submenuGlassOceans.Caption = "Glass Oceans"
		Me.submenuGlassOceans.Id = 35
		Me.submenuGlassOceans.Name = "submenuGlassOceans"
		Me.submenuGlassOceans.Tag = "Glass Oceans"
		'
		'submenuStardust
		'
		Me.submenuStardust.Caption = "Stardust"
		Me.submenuStardust.Id = 36
		Me.submenuStardust.Name = "submenuStardust"
		Me.submenuStardust.Tag = "Stardust"
		'
		'mainmenuitemFavorites
		'
		Me.mainmenuitemFavorites.Caption = "Favorites"
		Me.mainmenuitemFavorites.Id = 17
		Me.mainmenuitemFavorites.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.submenuAddFavorite)})
		Me.mainmenuitemFavorites.Name = "mainmenuitemFavorites"
		'
		'submenuAddFavorite
		'
		Me.submenuAddFavorite.Caption = "Add to favorites"
		Me.submenuAddFavorite.Id = 19
		Me.submenuAddFavorite.Name = "submenuAddFavorite"
		'
		'mainmenuitemHelp
		'
		Me.mainmenuitemHelp.Caption = "Help"
		Me.mainmenuitemHelp.Id = 18
		Me.mainmenuitemHelp.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.submenuHelp), New DevExpress.XtraBars.LinkPersistInfo(Me.submenuAbout, True)})
		Me.mainmenuitemHelp.Name = "mainmenuitemHelp"
		'
		'submenuHelp
		'
		Me.submenuHelp.Caption = "Help ..."
		Me.submenuHelp.Id = 20
		Me.submenuHelp.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F1)
		Me.submenuHelp.Name = "submenuHelp"
		Me.submenuHelp.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		'
		'submenuAbout
		'
		Me.submenuAbout.Caption = "About ..."
		Me.submenuAbout.Id = 21
		Me.submenuAbout.Name = "submenuAbout"
		'
		'Bar3
		'
		Me.Bar3.BarName = "Status Bar"
		Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
		Me.Bar3.DockCol = 0
		Me.Bar3.DockRow = 0
		Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
		Me.Bar3.OptionsBar.AllowQuickCustomization = False
		Me.Bar3.OptionsBar.DrawDragBorder = False
		Me.Bar3.OptionsBar.UseWholeRow = True
		Me.Bar3.Text = "Status bar"
		'
		'SplitContainerControl1
		'
		Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 99)
		Me.SplitContainerControl1.Name = "SplitContainerControl1"
		'
		'SplitContainerControl1.Panel1
		'
		Me.SplitContainerControl1.Panel1.Controls.Add(Me.XtraTabControl1)
		Me.SplitContainerControl1.Panel1.Text = "Panel1"
		'
		'SplitContainerControl1.Panel2
		'
		Me.SplitContainerControl1.Panel2.Controls.Add(Me.SplitContainerControl2)
		Me.SplitContainerControl1.Panel2.Text = "Panel2"
		Me.SplitContainerControl1.Size = New System.Drawing.Size(992, 525)
		Me.SplitContainerControl1.SplitterPosition = 217
		Me.SplitContainerControl1.TabIndex = 4
		Me.SplitContainerControl1.Text = "SplitContainerControl1"
		'
		'XtraTabControl1
		'
		Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
		Me.XtraTabControl1.Name = "XtraTabControl1"
		Me.XtraTabControl1.SelectedTabPage = Me.tabpageChannels
		Me.XtraTabControl1.Size = New System.Drawing.Size(213, 521)
		Me.XtraTabControl1.TabIndex = 0
		Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabpageChannels, Me.tabpageFavorites})
		Me.XtraTabControl1.Text = "XtraTabControl1"
		'
		'tabpageChannels
		'
		Me.tabpageChannels.Controls.Add(Me.listboxChannels)
		Me.tabpageChannels.Name = "tabpageChannels"
		Me.tabpageChannels.Size = New System.Drawing.Size(204, 491)
		Me.tabpageChannels.Text = "Channel List"
		'
		'listboxChannels
		'
		Me.listboxChannels.Dock = System.Windows.Forms.DockStyle.Fill
		Me.listboxChannels.Location = New System.Drawing.Point(0, 0)
		Me.listboxChannels.Name = "listboxChannels"
		Me.listboxChannels.Size = New System.Drawing.Size(204, 491)
		Me.listboxChannels.TabIndex = 0
		'
		'tabpageFavorites
		'
		Me.tabpageFavorites.Controls.Add(Me.listboxFavorites)
		Me.tabpageFavorites.Name = "tabpageFavorites"
		Me.tabpageFavorites.Size = New System.Drawing.Size(204, 491)
		Me.tabpageFavorites.Text = "Favorites"
		'
		'listboxFavorites
		'
		Me.listboxFavorites.Dock = System.Windows.Forms.DockStyle.Fill
		Me.listboxFavorites.Location = New System.Drawing.Point(0, 0)
		Me.listboxFavorites.Name = "listboxFavorites"
		Me.listboxFavorites.Size = New System.Drawing.Size(204, 491)
		Me.listboxFavorites.TabIndex = 0
		'
		'SplitContainerControl2
		'
		Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SplitContainerControl2.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.Panel2
		Me.SplitContainerControl2.Horizontal = False
		Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
		Me.SplitContainerControl2.Name = "SplitContainerControl2"
		'
		'SplitContainerControl2.Panel1
		'
		Me.SplitContainerControl2.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.SplitContainerControl2.Panel1.Controls.Add(Me.wmp)
		Me.SplitContainerControl2.Panel1.Text = "Panel1"
		'
		'SplitContainerControl2.Panel2
		'
		Me.SplitContainerControl2.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.SplitContainerControl2.Panel2.Controls.Add(Me.pbAffiliate)
		Me.SplitContainerControl2.Panel2.Controls.Add(Me.cmbAffiliate)
		Me.SplitContainerControl2.Panel2.Text = "Panel2"
		Me.SplitContainerControl2.Size = New System.Drawing.Size(765, 521)
		Me.SplitContainerControl2.SplitterPosition = 121
		Me.SplitContainerControl2.TabIndex = 1
		Me.SplitContainerControl2.Text = "SplitContainerControl2"
		'
		'wmp
		'
		Me.wmp.Dock = System.Windows.Forms.DockStyle.Fill
		Me.wmp.Enabled = True
		Me.wmp.Location = New System.Drawing.Point(0, 0)
		Me.wmp.Name = "wmp"
		Me.wmp.OcxState = CType(resources.GetObject("wmp.OcxState"), System.Windows.Forms.AxHost.State)
		Me.wmp.Size = New System.Drawing.Size(765, 394)
		Me.wmp.TabIndex = 0
		'
		'pbAffiliate
		'
		Me.pbAffiliate.BackColor = System.Drawing.Color.Transparent
		Me.pbAffiliate.Cursor = System.Windows.Forms.Cursors.Hand
		Me.pbAffiliate.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pbAffiliate.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.pbAffiliate.Location = New System.Drawing.Point(0, 0)
		Me.pbAffiliate.Name = "pbAffiliate"
		Me.pbAffiliate.Size = New System.Drawing.Size(765, 121)
		Me.pbAffiliate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
		Me.pbAffiliate.TabIndex = 8
		Me.pbAffiliate.TabStop = False
		Me.ToolTip1.SetToolTip(Me.pbAffiliate, "Click here to find out more ...")
		'
		'cmbAffiliate
		'
		Me.cmbAffiliate.EditValue = "Select an affiliate program"
		Me.cmbAffiliate.Location = New System.Drawing.Point(16, 10)
		Me.cmbAffiliate.Name = "cmbAffiliate"
		Me.cmbAffiliate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.cmbAffiliate.Properties.NullText = "Select an affiliate program"
		Me.cmbAffiliate.Size = New System.Drawing.Size(231, 20)
		Me.cmbAffiliate.TabIndex = 2
		'
		'tmrRotatorBanner
		'
		Me.tmrRotatorBanner.Interval = 1000
		'
		'ToolTip1
		'
		Me.ToolTip1.ShowAlways = True
		Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
		'
		'MainForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(992, 646)
		Me.Controls.Add(Me.SplitContainerControl1)
		Me.Controls.Add(Me.barDockControlLeft)
		Me.Controls.Add(Me.barDockControlRight)
		Me.Controls.Add(Me.barDockControlBottom)
		Me.Controls.Add(Me.barDockControlTop)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MinimumSize = New System.Drawing.Size(1000, 680)
		Me.Name = "MainForm"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "SelveZo TV"
		CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SplitContainerControl1.ResumeLayout(False)
		CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.XtraTabControl1.ResumeLayout(False)
		Me.tabpageChannels.ResumeLayout(False)
		CType(Me.listboxChannels, System.ComponentModel.ISupportInitialize).EndInit()
		Me.tabpageFavorites.ResumeLayout(False)
		CType(Me.listboxFavorites, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SplitContainerControl2.ResumeLayout(False)
		CType(Me.wmp, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pbAffiliate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmbAffiliate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents SplitContainerControl2 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents wmp As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents toolbarBusiness As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents toolbarEducation As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents toolbarEntertainment As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabpageChannels As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabpageFavorites As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents listboxChannels As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents listboxFavorites As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents toolbarAll As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents toolbarGovernment As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents toolbarWeather As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents toolbarShopping As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents toolbarSport As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents toolbarLifestyle As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents toolbarMiscellaneous As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents toolbarKids As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents toolbarMovie As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents toolbarMusic As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents toolbarNews As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents toolbarReligious As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents mainmenuitemFile As DevExpress.XtraBars.BarSubItem
    Friend WithEvents submenuExit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mainmenuitemView As DevExpress.XtraBars.BarSubItem
    Friend WithEvents submenuSkins As DevExpress.XtraBars.BarSubItem
    Friend WithEvents submenuCoffee As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents submenuBlack As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents submenuBlue As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mainmenuitemFavorites As DevExpress.XtraBars.BarSubItem
    Friend WithEvents submenuAddFavorite As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mainmenuitemHelp As DevExpress.XtraBars.BarSubItem
    Friend WithEvents submenuHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents submenuAbout As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents submenuCaramel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents submenuMoneyTwins As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents submenuLilian As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents submenuTheAsphaltWorld As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents submenuiMaginary As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents submenuLiquidSky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents submenuLondonLiquidSky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents submenuGlassOceans As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents submenuStardust As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents toolbarExit As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents cmbAffiliate As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents pbAffiliate As System.Windows.Forms.PictureBox
    Friend WithEvents tmrRotatorBanner As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
