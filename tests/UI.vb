<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives MainForm as a user would: opens it, clicks its menus and buttons, waits for it.</summary>
Module UI

    ' Under Mono, Application.StartupPath is the folder of the process's first command-line argument,
    ' which names the test host. The tests make it name the program beside them, as when it starts.
    <Runtime.InteropServices.DllImport("__Internal")>
    Private Function mono_runtime_set_main_args(ByVal argc As Integer, ByVal argv() As String) As Integer
    End Function

    ' The program reads the ad feed once a run and leaves that response open; the tests start it
    ' many times in one process, so more than the default two connections to a host are let open.
    Sub New()
        Net.ServicePointManager.DefaultConnectionLimit = 100
        mono_runtime_set_main_args(1, {Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EntertainmentTV.exe")})
    End Sub

    ''' <summary>Shows a new MainForm, as the program does at start, and waits for its first banner if one is due.</summary>
    Function Open(Optional ByVal bannerDue As Boolean = True) As MainForm
        Dim form As New MainForm
        form.Show()
        If bannerDue Then Assert.True(WaitFor(Function() form.pbAffiliate.Image IsNot Nothing))
        Return form
    End Function

    ''' <summary>Clicks the menu entry or tool bar button reached through the captions given.</summary>
    Sub Click(ByVal form As Form, ByVal ParamArray captions() As String)
        Dim items As IEnumerable(Of ToolStripItem) = Strips(form).SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)())
        Dim item As ToolStripItem = Nothing
        For Each caption As String In captions
            item = items.First(Function(i) i.Text = caption)
            If TypeOf item Is ToolStripMenuItem Then items = CType(item, ToolStripMenuItem).DropDownItems.Cast(Of ToolStripItem)()
        Next
        item.PerformClick()
    End Sub

    Function Strips(ByVal parent As Control) As IEnumerable(Of ToolStrip)
        Return parent.Controls.OfType(Of ToolStrip)().Concat(parent.Controls.Cast(Of Control)().SelectMany(AddressOf Strips))
    End Function

    ''' <summary>Pumps the message loop until the condition holds or the seconds have passed.</summary>
    Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        Do Until condition()
            If Date.Now > deadline Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>The texts that a list shows.</summary>
    Function Shown(ByVal list As ListBox) As String()
        Return list.Items.Cast(Of Object)().Select(AddressOf list.GetItemText).ToArray()
    End Function

    Function ProgramFile(ByVal name As String) As String
        Return Path.Combine(Application.StartupPath, name)
    End Function

End Module
