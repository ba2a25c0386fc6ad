''' <summary>
''' Checks start-up and the menus: the skin and its saving in Skin.txt, the About box, and Exit from
''' either the menu or the tool bar.
''' </summary>
Public Class StartTests

    <Fact>
    Sub StartLoadsTheWindowWithTheBlackSkinWhenNoneIsSaved()
        ' With no saved skin file, start-up falls back to Black.
        File.Delete(ProgramFile("Skin.txt"))
        Using form As MainForm = Open()
            Assert.Equal("Black", form.DefaultLookAndFeel1.LookAndFeel.SkinName)
        End Using
    End Sub

    <Fact>
    Sub ASkinChosenIsAppliedSavedAndReadBackAtTheNextStart()
        Using form As MainForm = Open()
            Click(form, "View", "Skins", "Coffee")
            Assert.Equal("Coffee", form.DefaultLookAndFeel1.LookAndFeel.SkinName)
        End Using
        ' Read after the window has closed; the file must hold only the skin name.
        Assert.Equal("Coffee", File.ReadAllText(ProgramFile("Skin.txt")))
        Using form As MainForm = Open()
            Assert.Equal("Coffee", form.DefaultLookAndFeel1.LookAndFeel.SkinName)
        End Using
    End Sub

    <Fact>
    Sub AboutOpensTheAboutBoxAndOkClosesIt()
        Using form As MainForm = Open()
            Dim about As AboutForm = Nothing
            Dim closer As New Timer With {.Interval = 100}
            ' The About box is modal, so Click blocks. This timer runs on the same thread and
            ' presses the box's accept button once it is visible.
            AddHandler closer.Tick, Sub()
                                        about = Application.OpenForms.OfType(Of AboutForm)().FirstOrDefault()
                                        If about IsNot Nothing AndAlso about.Visible Then
                                            closer.Stop()
                                            about.AcceptButton.PerformClick()
                                        End If
                                    End Sub
            closer.Start()
            Click(form, "Help", "About ...")
            Assert.NotNull(about)
            Assert.False(about.Visible)
        End Using
    End Sub

    <Fact>
    Sub ExitFromTheMenuOrTheToolBarEndsTheProgramAndStopsThePlayer()
        ' File then Exit is the menu path; a lone Exit is the tool bar button.
        For Each captions As String() In {New String() {"File", "Exit"}, New String() {"Exit"}}
            Dim form As MainForm = Open()
            form.wmp.Ctlcontrols.play()
            Dim timedOut As Boolean = False
            ' If the window fails to close, this timer closes it after five seconds and marks the
            ' run as failed, rather than leaving Application.Run waiting.
            Using fallback As New Timer With {.Interval = 5000, .Enabled = True}
                AddHandler fallback.Tick, Sub()
                                              timedOut = True
                                              form.Close()
                                          End Sub
                ' Queued so that the click runs inside the message loop that Application.Run
                ' starts.
                form.BeginInvoke(New MethodInvoker(Sub() Click(form, captions)))
                Application.Run(form)
            End Using
            Assert.False(timedOut)
            Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, form.wmp.playState)
        Next
    End Sub

End Class
