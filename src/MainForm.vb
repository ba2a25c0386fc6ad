Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls

Imports System.IO
Imports Mono.Data.Sqlite
Imports System.Xml

Public Class MainForm

    ''' <summary>
    ''' One connection is shared by all queries. The SQLite database DB.ent is read from the program
    ''' folder.
    ''' </summary>
    Dim connection As SqliteConnection = New SqliteConnection( _
        "Data Source=" & Path.Combine(Application.StartupPath, "DB.ent"))
    Dim dset As DataSet
#Region "Events"
    ''' <summary>
    ''' The player is stopped and its URL cleared before the control is disposed, so no stream is
    ''' still open while it is torn down.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        wmp.Ctlcontrols.stop()
        wmp.URL = Nothing
        wmp.Dispose()
    End Sub
    'When the form first launches it defines the look and feel of the program
    'Aswell as initializes the list box of favorite channels
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DefaultLookAndFeel1.LookAndFeel.SkinName = findLookAndFeel()
        PopulateFavorites()
        Try
            LoadAffiliates()
        Catch wEx As Net.WebException
            ' Without the sponsor feed the drop-down stays empty, no banner is shown and the rotator stays off.
            Exit Sub
        End Try
        ' The handler is attached only after the data source is bound, so binding starts no
        ' download. The ItemIndex assignment below then fires it for the first banner.
        AddHandler cmbAffiliate.EditValueChanged, AddressOf cmbAffiliate_EditValueChanged
        'Make sure there is at least one item in the dropdown
        'and if so set it to the first item
        Dim itemCount As Integer = CType(cmbAffiliate.Properties.DataSource, System.ComponentModel.IListSource).GetList.Count
        ' With an empty feed no item is chosen and the rotator timer stays off.
        If itemCount >= 1 Then
            cmbAffiliate.ItemIndex = 0

            'Now set counter to use when rotating picture
            count = itemCount - 1

            'Finally enable the timer
            tmrRotatorBanner.Enabled = True
        End If
    End Sub

    'When a menu item is selected from the main menu, this
    'event is called to load the available values from database
    'Let me explain the way it's done: 
    'Each user program will contain a table in order to display appropriate
    'info to the user. When the user clicks on any of the menu items from
    'the main menu, this event is fired and calls a function which will read 
    'available records from the databse and display meaningful values.
    Private Sub LoadChannels(ByVal cat As String)
        If listboxChannels.Items.Count > 0 Then
            listboxChannels.Items.Clear()
        End If
        Dim mytable As DataTable = New DataTable
        ' SQLite binds the ? by position, not by name, so the single ? takes the one value
        ' added below. The category text must match the stored ItemCategory values.
        Dim myadp As SqliteDataAdapter = New SqliteDataAdapter("SELECT ChannelName, ItemURL FROM Televisions WHERE ItemCategory=?", connection)
        myadp.SelectCommand.Parameters.AddWithValue("@ItemCategory", cat)
        ' Fill opens the connection if it is closed and closes it again afterwards.
        myadp.Fill(mytable)

        ' The handler is detached while the list is rebound, so binding does not start playing
        ' whichever row becomes current. It is attached again before SelectedIndex is set to -1,
        ' which the handler ignores.
        RemoveHandler listboxChannels.SelectedIndexChanged, AddressOf listboxChannels_SelectedIndexChanged

        listboxChannels.DisplayMember = "ChannelName"
        listboxChannels.ValueMember = "ItemURL"
        listboxChannels.DataSource = mytable

        AddHandler listboxChannels.SelectedIndexChanged, AddressOf listboxChannels_SelectedIndexChanged
        listboxChannels.SelectedIndex = -1
        Me.Text = "SelveZo TV - " & cat
    End Sub
    ''' <summary>
    ''' Same as LoadChannels but without a category filter.
    ''' </summary>
    Private Sub toolbarAll_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles toolbarAll.ItemClick
        If listboxChannels.Items.Count > 0 Then
            listboxChannels.Items.Clear()
        End If
        Dim mytable As DataTable = New DataTable
        Dim myadp As SqliteDataAdapter = New SqliteDataAdapter("SELECT ChannelName, ItemURL FROM Televisions", connection)
        myadp.Fill(mytable)

        RemoveHandler listboxChannels.SelectedIndexChanged, AddressOf listboxChannels_SelectedIndexChanged

        listboxChannels.DisplayMember = "ChannelName"
        listboxChannels.ValueMember = "ItemURL"
        listboxChannels.DataSource = mytable

        AddHandler listboxChannels.SelectedIndexChanged, AddressOf listboxChannels_SelectedIndexChanged
        listboxChannels.SelectedIndex = -1
        Me.Text = "SelveZo TV - [ALL CHANNELS]"
    End Sub

    Private Sub toolbarBusiness_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles toolbarBusiness.ItemClick
        LoadChannels("BUSINESS")
    End Sub

    Private Sub toolbarEducation_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles toolbarEducation.ItemClick
        LoadChannels("EDUCATION")
    End Sub

    Private Sub toolbarEntertainment_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles toolbarEntertainment.ItemClick
        LoadChannels("ENTERTAINMENT")
    End Sub

    Private Sub toolbarGovernment_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles toolbarGovernment.ItemClick
        LoadChannels("GOVERNMENT")
    End Sub

    Private Sub toolbarKids_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles toolbarKids.ItemClick
        LoadChannels("KIDS")
    End Sub

    Private Sub toolbarLifestyle_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles toolbarLifestyle.ItemClick
        LoadChannels("LIFESTYLE")
    End Sub

    Private Sub toolbarMiscellaneous_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles toolbarMiscellaneous.ItemClick
        LoadChannels("MISCELLANEOUS")
    End Sub

    Private Sub toolbarMovie_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles toolbarMovie.ItemClick
        LoadChannels("MOVIES")
    End Sub

    Private Sub toolbarMusic_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles toolbarMusic.ItemClick
        LoadChannels("MUSIC")
    End Sub

    Private Sub toolbarNews_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles toolbarNews.ItemClick
        LoadChannels("NEWS")
    End Sub

    Private Sub toolbarReligious_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles toolbarReligious.ItemClick
        LoadChannels("RELIGIOUS")
    End Sub

    Private Sub toolbarShopping_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles toolbarShopping.ItemClick
        LoadChannels("SHOPPING")
    End Sub

    Private Sub toolbarSport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles toolbarSport.ItemClick
        LoadChannels("SPORTS")
    End Sub

    Private Sub toolbarWeather_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles toolbarWeather.ItemClick
        LoadChannels("WEATHER")
    End Sub

    'execute
    Private Sub listboxChannels_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listboxChannels.SelectedIndexChanged
        ' The index is set to -1 after every rebind and tab change, so only a real user selection
        ' starts playback.
        If listboxChannels.SelectedIndex >= 0 Then 'something is selected
            If wmp.playState <> WMPLib.WMPPlayState.wmppsStopped Then 'If playing stop it first
                wmp.Ctlcontrols.stop()
                ' The UI thread is blocked for one second between stopping the old stream and
                ' setting the new URL.
                System.Threading.Thread.Sleep(1000)
            End If
            ' SelectedValue is the ItemURL column because of ValueMember.
            wmp.URL = listboxChannels.SelectedValue.ToString 'assign the new channel
            wmp.Ctlcontrols.play() 'play 
        End If
    End Sub
    Private Sub listboxChannels_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listboxChannels.VisibleChanged
    End Sub

#End Region

#Region "Look and Feel"
    'Saves look and feel into a text file on the disk
    Private Sub SaveLookAndFeel(ByVal theme As String)
        Dim writer As StreamWriter
        ' CreateText overwrites any earlier choice, so only the last skin picked is kept.
        writer = File.CreateText(Application.StartupPath & "/Skin.txt")
        writer.Write(theme)
        writer.Flush()
        writer.Close()
        writer.Dispose()
        writer = Nothing
    End Sub
    'Reads look and feel from a text file from disk, and sets the current selection to it
    Private Function findLookAndFeel() As String
        Dim result As String
        ' The file holds only the skin name with no newline, exactly as SaveLookAndFeel writes it.
        ' The text is therefore used untrimmed as the SkinName.
        If File.Exists(Path.Combine(Application.StartupPath, "Skin.txt")) Then
            Dim reader As StreamReader
            reader = File.OpenText(Path.Combine(Application.StartupPath, "Skin.txt"))
            result = reader.ReadToEnd()
            reader.Close()
            Return result
        Else 'If no file exists, set black as deafult
            ' Without a saved file the skin is Black, not the Blue set in the designer.
            Return "Black"
        End If
    End Function


    'when user clicks on "Caramel" it will change the skin and save it to the disk
    Private Sub submenuCaramel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles submenuCaramel.ItemClick
        ' Tag holds the skin name. The same text is applied now and saved for findLookAndFeel to
        ' read back on the next start.
        DefaultLookAndFeel1.LookAndFeel.SkinName = submenuCaramel.Tag.ToString
        SaveLookAndFeel(submenuCaramel.Tag.ToString)
    End Sub
    'when user clicks on "Money Twins" it will change the skin and save it to the disk
    Private Sub submenuMoneyTwins_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles submenuMoneyTwins.ItemClick
        DefaultLookAndFeel1.LookAndFeel.SkinName = submenuMoneyTwins.Tag.ToString
        SaveLookAndFeel(submenuMoneyTwins.Tag.ToString)
    End Sub
    'when user clicks on "Lilian" it will change the skin and save it to the disk
    Private Sub submenuLilian_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles submenuLilian.ItemClick
        DefaultLookAndFeel1.LookAndFeel.SkinName = submenuLilian.Tag.ToString
        SaveLookAndFeel(submenuLilian.Tag.ToString)
    End Sub
    'when user clicks on "The Asphalt World" it will change the skin and save it to the disk
    Private Sub submenuTheAsphaltWorld_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles submenuTheAsphaltWorld.ItemClick
        DefaultLookAndFeel1.LookAndFeel.SkinName = submenuTheAsphaltWorld.Tag.ToString
        SaveLookAndFeel(submenuTheAsphaltWorld.Tag.ToString)
    End Sub
    'when user clicks on "iMaginary" it will change the skin and save it to the disk
    Private Sub submenuiMaginary_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles submenuiMaginary.ItemClick
        DefaultLookAndFeel1.LookAndFeel.SkinName = submenuiMaginary.Tag.ToString
        SaveLookAndFeel(submenuiMaginary.Tag.ToString)
    End Sub

    'when user clicks on "Black" it will change the skin and save it to the disk
    Private Sub submenuBlack_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles submenuBlack.ItemClick
        DefaultLookAndFeel1.LookAndFeel.SkinName = submenuBlack.Tag.ToString
        SaveLookAndFeel(submenuBlack.Tag.ToString)
    End Sub
    'when user clicks on "Blue" it will change the skin and save it to the disk
    Private Sub submenuBlue_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles submenuBlue.ItemClick
        DefaultLookAndFeel1.LookAndFeel.SkinName = submenuBlue.Tag.ToString
        SaveLookAndFeel(submenuBlue.Tag.ToString)
    End Sub
    'when user clicks on "Coffee" it will change the skin and save it to the disk
    Private Sub submenuCoffee_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles submenuCoffee.ItemClick
        DefaultLookAndFeel1.LookAndFeel.SkinName = submenuCoffee.Tag.ToString
        SaveLookAndFeel(submenuCoffee.Tag.ToString)
    End Sub
    'when user clicks on "Liquid Sky" it will change the skin and save it to the disk
    Private Sub submenuLiquidSky_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles submenuLiquidSky.ItemClick
        DefaultLookAndFeel1.LookAndFeel.SkinName = submenuLiquidSky.Tag.ToString
        SaveLookAndFeel(submenuLiquidSky.Tag.ToString)
    End Sub
    'when user clicks on "London Liquid Sky" it will change the skin and save it to the disk
    Private Sub submenuLondonLiquidSky_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles submenuLondonLiquidSky.ItemClick
        DefaultLookAndFeel1.LookAndFeel.SkinName = submenuLondonLiquidSky.Tag.ToString
        SaveLookAndFeel(submenuLondonLiquidSky.Tag.ToString)
    End Sub

    'when user clicks on "Glass Oceans" it will change the skin and save it to the disk
    Private Sub submenuGlassOceans_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles submenuGlassOceans.ItemClick
        DefaultLookAndFeel1.LookAndFeel.SkinName = submenuGlassOceans.Tag.ToString
        SaveLookAndFeel(submenuGlassOceans.Tag.ToString)
    End Sub

    'when user clicks on "Stardust" it will change the skin and save it to the disk
    Private Sub submenuStardust_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles submenuStardust.ItemClick
        DefaultLookAndFeel1.LookAndFeel.SkinName = submenuStardust.Tag.ToString
        SaveLookAndFeel(submenuStardust.Tag.ToString)
    End Sub
#End Region

#Region "Exit Program"
    'event for the exit button in toolbar
    Private Sub toolbarExit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles toolbarExit.ItemClick
        Application.Exit()
    End Sub
    'event for the exit menu item
    Private Sub submenuExit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles submenuExit.ItemClick
        Application.Exit()
    End Sub
#End Region

#Region "Favorites"
    'Raise from selecting a channel from list to add to favorite list
    'it checks to see if there is any records in the listbox
    'if it's empty then it will show a warning message
    'otherwise it  will calls a function to add new record to favorite list
    Private Sub PopulateFavorites()
        'do some work on the list
        If (listboxFavorites.Items.Count > 0) Then
            listboxFavorites.Items.Clear()
        End If
        'fill the list
        dset = New DataSet()
        ' Favorites.xml must exist in the startup folder and hold a Favorite table with
        ' ChannelName and ChannelURL columns. dset is kept as a field so submenuAddFavorite can
        ' append to the same table.
        dset.ReadXml(Path.Combine(Application.StartupPath, "Favorites.xml"))
        Dim table As DataTable = dset.Tables("Favorite")

        'bind the data
        RemoveHandler listboxFavorites.SelectedIndexChanged, AddressOf listboxFavorites_SelectedIndexChanged
        listboxFavorites.DisplayMember = "ChannelName"
        listboxFavorites.ValueMember = "ChannelURL"
        listboxFavorites.DataSource = table
        AddHandler listboxFavorites.SelectedIndexChanged, AddressOf listboxFavorites_SelectedIndexChanged
        listboxFavorites.SelectedIndex = -1
    End Sub

    Private Sub submenuAddFavorite_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles submenuAddFavorite.ItemClick
        If listboxChannels.SelectedIndices.Count > 0 Then
            Dim channelName As String
            Dim channelURL As String
            ' SelectedItem is a DataRowView because the list is bound to a DataTable. ItemURL from
            ' Televisions is stored as ChannelURL.
            Dim selectedRow As DataRowView = listboxChannels.SelectedItem
            channelName = selectedRow.Item("ChannelName")
            channelURL = selectedRow.Item("ItemURL")

            ' Values go in by column order, name then URL. No duplicate check is made, so adding a
            ' channel twice stores two rows.
            dset.Tables("Favorite").Rows.Add(New Object() {channelName, channelURL})
            ' The whole DataSet is written back, then the list is rebound from the file.
            dset.WriteXml(Path.Combine(Application.StartupPath, "Favorites.xml"))
            PopulateFavorites()
        Else
            MessageBox.Show("Please select a channel that you want to add to favorites")
        End If
    End Sub
    'Raise from selecting a channel from list to execute it
    Private Sub listboxFavorites_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listboxFavorites.SelectedIndexChanged
        If listboxFavorites.SelectedIndex >= 0 Then 'something is selected
            If wmp.playState <> WMPLib.WMPPlayState.wmppsStopped Then 'If playing stop it first
                wmp.Ctlcontrols.stop()
                System.Threading.Thread.Sleep(1000)
            End If
            wmp.URL = listboxFavorites.SelectedValue.ToString 'assign the new channel
            wmp.Ctlcontrols.play() 'play 
        End If
    End Sub

#End Region

#Region "HELP"
    Private Sub submenuHelp_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles submenuHelp.ItemClick

    End Sub

    'Show the about form
    Private Sub submenuAbout_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles submenuAbout.ItemClick
        Dim frm As Form = New AboutForm
        frm.ShowDialog()
    End Sub

#End Region

#Region "On Screen Commercial Breaks"
    'Brand New Features

    Private Sub pbAffiliate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAffiliate.Click
        ' Only absolute http or https addresses are opened. Anything else in the URL column is
        ' ignored and the click does nothing.
        Dim link As String = Me.cmbAffiliate.GetColumnValue("URL").ToString
        Dim target As Uri = Nothing
        If Uri.TryCreate(link, UriKind.Absolute, target) AndAlso _
           (target.Scheme = Uri.UriSchemeHttp OrElse target.Scheme = Uri.UriSchemeHttps) Then
            System.Diagnostics.Process.Start(target.AbsoluteUri)
        End If
    End Sub

    ''' <summary>
    ''' Runs twice per banner. The first pass runs on a worker thread, downloads the image named by
    ''' EditValue into ms and re-queues itself on the UI thread. The second pass finds ms already
    ''' set, skips the download and builds the Bitmap on the thread that owns the controls.
    ''' </summary>
    Private Sub LoadImage()
        'moved this function outside of the Window Load event
        'because it does a lot of prossing and
        'needed to be spun off onto a seperate thread

        'ADDED A MEMORY STREAM TO CLOSE THE OPEN FILE OBJECT ERROR

        'I also added error handling
        '1) If the connection is closed fail silently, they will intentionally close the window causing the error
        '2) Need to do something about broken images so they won't keep getting displayed

        Try
            ' ms doubles as the hand-off flag: Nothing means the bytes still have to be fetched.
            If ms Is Nothing Then
                Dim wc As New Net.WebClient
                Dim bytes() As Byte = wc.DownloadData(Me.cmbAffiliate.EditValue.ToString)
                ms = New IO.MemoryStream(bytes)
            End If
            If Me.InvokeRequired Then
                ' BeginInvoke returns at once, so the worker thread ends here and the UI pass runs
                ' later with the same ms.
                Me.BeginInvoke(CallLoadImage)
                Exit Sub
            Else
                ' The stream is not closed here, because a Bitmap made from a stream reads from it
                ' for as long as the image lives. The field is cleared before the Bitmap is made, so
                ' that bytes that are no image are not tried again by the next load but fetched anew.
                ' The banner that is replaced is disposed.
                Dim bytes As IO.MemoryStream = ms
                ms = Nothing
                Dim shown As System.Drawing.Image = Me.pbAffiliate.Image
                Me.pbAffiliate.Image = New System.Drawing.Bitmap(bytes)
                If shown IsNot Nothing Then shown.Dispose()
            End If
        Catch wEx As Net.WebException
            ' The failure is dealt with on the UI thread, which owns the drop-down and the message box
            ' and is the only thread to change count.
            Me.BeginInvoke(New MethodInvoker(Sub()
                'And finally I will add a check for web exceptions.  If the response code is a 404-Not Found
                'we can do something about it.
                If TypeOf (wEx.Response) Is Net.HttpWebResponse AndAlso DirectCast(wEx.Response, Net.HttpWebResponse).StatusCode = Net.HttpStatusCode.NotFound Then
                    ' Every failure branch steps count down by one and selects the item that count pointed
                    ' at, the one below the failed banner. This raises EditValueChanged and starts a fresh
                    ' attempt with the next banner down the list.
                    count -= 1
                    'set the combobox selected index to that index.  In theory that should cause an event to fire basesd on the change
                    'of the current value.
                    cmbAffiliate.ItemIndex = count + 1
                ElseIf wEx.Response Is Nothing Then
                    count -= 1
                    cmbAffiliate.ItemIndex = count + 1
                    'This one occurs if the client is not connected.  In the try sub above we receive an exception containing the message
                    'the remote name could not be resolved
                ElseIf TypeOf (wEx.Response) Is Net.HttpWebResponse AndAlso DirectCast(wEx.Response, Net.HttpWebResponse).StatusCode = Net.HttpStatusCode.InternalServerError Then
                    count -= 1
                    cmbAffiliate.ItemIndex = count + 1
                Else
                    ' Only other web errors are shown to the user. Not-found, server errors and
                    ' failures with no response at all move on quietly.
                    MessageBox.Show(wEx.Message)
                    count -= 1
                    cmbAffiliate.ItemIndex = count + 1
                End If
            End Sub))

        End Try
    End Sub

    ''' <summary>
    ''' Binds the sponsor feed to cmbAffiliate. ValueMember is Image, so EditValue is the banner
    ''' image address that LoadImage downloads. The URL column holds the page that pbAffiliate_Click
    ''' opens.
    ''' </summary>
    Private Sub LoadAffiliates()
        Dim xmlReader As New System.Xml.XmlTextReader(My.Settings.AffiliatesUrl)
        ' With no resolver the reader does not fetch external DTDs or entities named in the feed.
        xmlReader.XmlResolver = Nothing

        'Create a new dataset to read data
        Dim data As New DataSet
        ' The feed's first table must have Title, Image and URL columns. The lookup columns and
        ' members below depend on those names.
        data.ReadXml(xmlReader)

        'Add columns to the combobox
        Dim col1 As New DevExpress.XtraEditors.Controls.LookUpColumnInfo
        col1.Caption = "Title"
        col1.FieldName = "Title"

        cmbAffiliate.Properties.Columns.Add(col1)

        Dim col2 As New DevExpress.XtraEditors.Controls.LookUpColumnInfo
        col2.Caption = "Image"
        col2.FieldName = "Image"

        cmbAffiliate.Properties.Columns.Add(col2)

        'Next lets create the column for tracking the affiliate link by visits
        Dim col3 As New DevExpress.XtraEditors.Controls.LookUpColumnInfo
        col3.Caption = "URL"
        col3.FieldName = "URL"
        col3.Visible = True
        cmbAffiliate.Properties.Columns.Add(col3)

        'Now we need to set what to use for the data
        'Set the name of the data field
        cmbAffiliate.Properties.DisplayMember = "Title"
        'Set the value to be used
        cmbAffiliate.Properties.ValueMember = "Image"

        'Set the data source, and here we can change the image
        cmbAffiliate.Properties.DataSource = data.Tables(0)

    End Sub

    ''' <summary>
    ''' Each change starts its own background thread, so a download still in progress does not hold
    ''' up exit.
    ''' </summary>
    Private Sub cmbAffiliate_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Failed downloads that run past the first banner clear the choice: there is nothing to load.
        If cmbAffiliate.EditValue Is Nothing Then Exit Sub
        'start a new thread and call the function above
        Dim thread As New System.Threading. _
             Thread(AddressOf LoadImage)

        thread.Priority = System.Threading.ThreadPriority.Normal
        thread.IsBackground = True
        thread.Start()
    End Sub

#End Region

#Region "Rotator Banners"
    ''' <summary>
    ''' Delegate used to send LoadImage back onto the UI thread.
    ''' </summary>
    Dim CallLoadImage As New MethodInvoker(AddressOf LoadImage)
    ''' <summary>
    ''' Index of the next banner to show. It counts down from the last item.
    ''' </summary>
    Dim count As Integer
    Dim iSeconds As Integer = 20
    ''' <summary>
    ''' Holds the downloaded bytes between the worker pass and the UI pass of LoadImage.
    ''' </summary>
    Dim ms As System.IO.MemoryStream

    ''' <summary>
    ''' The timer fires every 1000 ms, so with iSeconds at 20 each banner stays about 20 seconds.
    ''' With 4 affiliates count starts at 3, so the banners go 3, 2, 1, 0. Count then drops to -1
    ''' and is set back to 3.
    ''' </summary>
    Private Sub tmrRotatorBanner_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrRotatorBanner.Tick
        ''decrease time seconds
        iSeconds -= 1
        'if less than or equal to 0
        'set new picture
        If iSeconds <= 0 Then
            cmbAffiliate.ItemIndex = count
            count -= 1

            iSeconds = 20
        End If
        'Reset counter back to affiliate count - 1
        If count < 0 Then
            ' This is checked on every tick, so a count pushed below zero here or by failed
            ' downloads (which then leave no banner chosen) is back in range before the next change.
            count = CType(cmbAffiliate.Properties.DataSource, System.ComponentModel.IListSource).GetList.Count - 1
        End If
    End Sub
#End Region

    ''' <summary>
    ''' This fires after the switch and re-attaches the handler removed in SelectedPageChanging.
    ''' Because the selection is cleared, clicking the same favorite later still raises
    ''' SelectedIndexChanged.
    ''' </summary>
    Private Sub XtraTabControl1_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged
        AddHandler listboxFavorites.SelectedIndexChanged, AddressOf listboxFavorites_SelectedIndexChanged
        If listboxFavorites.SelectedIndex >= 0 Then
            listboxFavorites.SelectedIndex = -1
        End If
    End Sub


    ''' <summary>
    ''' This fires before the page switch. The favorites handler is detached so that clearing the
    ''' selection here does not start playback.
    ''' </summary>
    Private Sub XtraTabControl1_SelectedPageChanging(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanging
        RemoveHandler listboxFavorites.SelectedIndexChanged, AddressOf listboxFavorites_SelectedIndexChanged
        If listboxFavorites.SelectedIndex >= 0 Then
            listboxFavorites.SelectedIndex = -1
        End If
    End Sub
End Class
