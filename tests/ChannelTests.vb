''' <summary>
''' Checks the channel list: category buttons fill it and set the window title, and a selection sets
''' the player's URL and starts it.
''' </summary>
Public Class ChannelTests

    <Fact>
    Sub ACategoryButtonListsThatCategorysChannelsAndNamesItInTheTitle()
        Using form As MainForm = Open()
            Click(form, "Sport")
            Assert.Equal({"Sports Arena", "Football Live", "Basketball Court"}, Shown(form.listboxChannels))
            Assert.EndsWith(" - SPORTS", form.Text)
        End Using
    End Sub

    <Fact>
    Sub AllChannelsListsEveryChannel()
        Using form As MainForm = Open()
            Click(form, "Sport")
            Click(form, "All channels")
            Assert.Equal(42, form.listboxChannels.Items.Count)
            Assert.EndsWith(" - [ALL CHANNELS]", form.Text)
        End Using
    End Sub

    <Fact>
    Sub ChoosingAChannelPlaysItsUrlInPlaceOfTheOnePlayingAndANewListPlaysNothing()
        Using form As MainForm = Open()
            Click(form, "News")
            form.listboxChannels.SelectedIndex = 0
            ' Setting SelectedIndex alone is enough to play, with no click, so the selection
            ' change itself sets the URL.
            Assert.Equal("http://tv.example/news/1", form.wmp.URL)
            form.listboxChannels.SelectedIndex = 1
            Assert.Equal("http://tv.example/news/2", form.wmp.URL)
            Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, form.wmp.playState)
            Click(form, "Weather")
            ' Listing another category clears the selection but leaves the player on the last URL
            ' it was given, so a new list starts nothing.
            Assert.Equal(-1, form.listboxChannels.SelectedIndex)
            Assert.Equal("http://tv.example/news/2", form.wmp.URL)
        End Using
    End Sub

End Class
