''' <summary>
''' Checks the favorites tab against Favorites.xml: the file's rows fill the list, and Add to
''' favorites appends the chosen channel to both the file and the list. It also checks that choosing
''' a favorite plays it.
''' </summary>
Public Class FavoritesTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from this one-favorite file.
    ''' </summary>
    Sub New()
        File.WriteAllText(ProgramFile("Favorites.xml"), "<Favorites><Favorite><ChannelName>Jazz Lounge</ChannelName><ChannelURL>http://tv.example/music/2</ChannelURL></Favorite></Favorites>")
    End Sub

    <Fact>
    Sub TheFavoritesTabListsTheFavoritesFile()
        Using form As MainForm = Open()
            Assert.Equal({"Jazz Lounge"}, Shown(form.listboxFavorites))
        End Using
    End Sub

    <Fact>
    Sub AddToFavoritesAppendsTheChosenChannelToTheFileAndTheList()
        Using form As MainForm = Open()
            Click(form, "News")
            form.listboxChannels.SelectedIndex = 1
            Click(form, "Favorites", "Add to favorites")
            Assert.Equal({"Jazz Lounge", "News 24"}, Shown(form.listboxFavorites))
        End Using
        ' The file is read after the window has closed. The added row must hold exactly the
        ' channel's name and URL, in that order.
        Dim saved As New DataSet
        saved.ReadXml(ProgramFile("Favorites.xml"))
        Dim added As DataRow = saved.Tables("Favorite").Rows(1)
        Assert.Equal({"News 24", "http://tv.example/news/2"}, added.ItemArray)
    End Sub

    <Fact>
    Sub AddToFavoritesWithNoChannelChosenAsksForOneAndAddsNothing()
        Dim before As String = File.ReadAllText(ProgramFile("Favorites.xml"))
        Using form As MainForm = Open()
            Dim message As Form = Nothing
            ' The message box is modal, so Click does not return until it closes. Meanwhile this
            ' timer runs on the same thread, finds the visible form that is not the main window
            ' and closes it.
            Dim closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        message = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form AndAlso f.Visible)
                                        If message IsNot Nothing Then
                                            closer.Stop()
                                            message.Close()
                                        End If
                                    End Sub
            closer.Start()
            Click(form, "Favorites", "Add to favorites")
            Assert.NotNull(message)
            Assert.Equal({"Jazz Lounge"}, Shown(form.listboxFavorites))
        End Using
        ' Comparing the whole text shows that nothing was written, not even the same data again.
        Assert.Equal(before, File.ReadAllText(ProgramFile("Favorites.xml")))
    End Sub

    <Fact>
    Sub ChoosingAFavoritePlaysItAndSwitchingTabsClearsTheChoiceWithoutPlaying()
        Using form As MainForm = Open()
            form.XtraTabControl1.SelectedTabPage = form.tabpageFavorites
            Application.DoEvents()
            Assert.Equal(WMPLib.WMPPlayState.wmppsUndefined, form.wmp.playState)
            form.listboxFavorites.SelectedIndex = 0
            Assert.Equal("http://tv.example/music/2", form.wmp.URL)
            Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, form.wmp.playState)

            form.wmp.Ctlcontrols.stop()
            form.XtraTabControl1.SelectedTabPage = form.tabpageChannels
            Application.DoEvents()
            ' The tab switch clears the favorite's selection, and the player stays stopped, so
            ' clearing the selection starts nothing.
            Assert.Equal(-1, form.listboxFavorites.SelectedIndex)
            Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, form.wmp.playState)

            form.XtraTabControl1.SelectedTabPage = form.tabpageFavorites
            ' Because the selection was cleared, choosing index 0 again counts as a change and
            ' plays once more.
            form.listboxFavorites.SelectedIndex = 0
            Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, form.wmp.playState)
        End Using
    End Sub

End Class
