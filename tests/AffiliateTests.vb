''' <summary>
''' Checks the affiliate banners of the main window against a FeedServer for each test. The feed
''' fills the drop-down and the chosen banner is shown. Failed downloads give way to another banner,
''' and the rotator timer steps through the banners. An image's width tells which banner is showing,
''' since an image named wN is N pixels wide. Changes that follow a download are awaited with
''' WaitFor rather than read at once.
''' </summary>
Public Class AffiliateTests

    Private Shared Function DropDown(ByVal form As MainForm) As ComboBox
        ' LookUpEdit hosts its ComboBox as its single child control, so this reaches the list the
        ' user sees.
        Return form.cmbAffiliate.Controls.OfType(Of ComboBox)().Single()
    End Function

    <Fact>
    Sub TheFeedFillsTheDropDownAndTheChosenBannerIsShown()
        Using server As New FeedServer({"w10", "w20", "w30"}), form As MainForm = Open()
            Assert.Equal({"Banner 0", "Banner 1", "Banner 2"}, DropDown(form).Items.Cast(Of String)())
            Assert.Equal(10, form.pbAffiliate.Image.Width)
            form.cmbAffiliate.ItemIndex = 2
            Assert.True(WaitFor(Function() form.pbAffiliate.Image.Width = 30))
        End Using
    End Sub

    <Fact>
    Sub TheRotatorCountsDownFromTheLastBannerAndWraps()
        Using server As New FeedServer({"w10", "w20", "w30"}), form As MainForm = Open()
            Dim shown As New List(Of Integer)
            AddHandler form.cmbAffiliate.EditValueChanged, Sub() shown.Add(form.cmbAffiliate.ItemIndex)
            ' A 10 ms interval makes the rotator step often enough for the wait below to see four
            ' changes.
            form.tmrRotatorBanner.Interval = 10
            Assert.True(WaitFor(Function() shown.Count >= 4))
            form.tmrRotatorBanner.Stop()
            ' The handler was added after the window opened, so the first step it sees goes to the
            ' last banner, index 2. The next steps count down to 1 and 0, then wrap back to 2.
            Assert.Equal({2, 1, 0, 2}, shown.Take(4))
            Assert.True(WaitFor(Function() form.pbAffiliate.Image.Width = 30))
        End Using
    End Sub

    <Fact>
    Sub ABannerThatAnswers404Or500OrNothingIsPassedOverForTheOneBelow()
        Using server As New FeedServer({"404", "w10", "w20", "closed", "500"}), form As MainForm = Open()
            Assert.Equal(20, form.pbAffiliate.Image.Width)
            ' Only this server logs requests. The closed banner points at another port, so it
            ' leaves no entry between the 500 and the 20-pixel banner.
            Assert.Equal({"feed.xml", "404", "500", "w20"}, server.Requests)
            ' The drop-down is changed on the thread that owns it, also by a failed download.
            Dim threads As New List(Of Integer)
            AddHandler form.cmbAffiliate.EditValueChanged, Sub() threads.Add(Threading.Thread.CurrentThread.ManagedThreadId)
            form.cmbAffiliate.ItemIndex = 0
            Assert.True(WaitFor(Function() form.pbAffiliate.Image.Width = 10))
            ' Two changes are expected: the choice of index 0 and the one made after its download
            ' fails. Both must arrive on the test's own thread.
            Assert.Equal({Threading.Thread.CurrentThread.ManagedThreadId, Threading.Thread.CurrentThread.ManagedThreadId}, threads)
        End Using
    End Sub

    <Fact>
    Sub WithoutTheFeedTheWindowOpensWithNoBanners()
        Using server As New FeedServer({"w10"})
            Global.EntertainmentTV.My.MySettings.Default("AffiliatesUrl") = Global.EntertainmentTV.My.Settings.AffiliatesUrl.Replace("feed.xml", "500")
            Using form As MainForm = Open(False)
                Assert.True(form.Visible)
                Assert.Empty(DropDown(form).Items)
                ' With the feed answering 500 the window still opens, but with no banners and the
                ' rotator not started.
                Assert.False(form.tmrRotatorBanner.Enabled)
            End Using
        End Using
    End Sub

    <Fact>
    Sub AClickOnABannerWhoseUrlIsNotHttpDoesNothing()
        Using server As New FeedServer({"w10", "w20"}, {"offer.html", "ftp://localhost/offer"}), form As MainForm = Open()
            ' OnClick is protected, so it is called by reflection to click the picture without a
            ' mouse.
            Dim click As Reflection.MethodInfo = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            click.Invoke(form.pbAffiliate, {EventArgs.Empty})
            form.cmbAffiliate.ItemIndex = 1
            click.Invoke(form.pbAffiliate, {EventArgs.Empty})
            Assert.True(WaitFor(Function() form.pbAffiliate.Image.Width = 20))
        End Using
    End Sub

End Class
