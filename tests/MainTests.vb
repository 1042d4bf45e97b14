Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>
''' One test a job of the program, through Main as the program joins it. Each test starts
''' with no saved slot, its own windir, and leaves the registry as it found it. The picture to
''' choose lies beside windir, so that the file dialog's last folder outlives the test.
''' </summary>
Public Class MainTests
    Implements IDisposable

    ''' <summary>
    ''' Each numbered subkey under this key holds one slot's Tooltip and Action values. The test
    ''' clears the key on entry and rebuilds it on exit.
    ''' </summary>
    Const Slots As String = "Software\WTIC"
    Const RunPath As String = "Software\Microsoft\Windows\CurrentVersion\Run"
    Const Url As String = "http://www.lantevan.example/"
    ''' <summary>
    ''' This folder is set as the process's windir. The expected picture paths, windir\WTIC\n.ico,
    ''' sit under it, so each test gets its own.
    ''' </summary>
    ReadOnly windir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' The name is derived from windir but the file sits outside it, so Dispose must delete it on
    ''' its own.
    ''' </summary>
    ReadOnly red As String = windir & ".ico"
    ''' <summary>
    ''' Keys are "slot\valueName", such as "3\Tooltip". Dispose splits them on the backslash to
    ''' rebuild each value.
    ''' </summary>
    ReadOnly savedSlots As New Dictionary(Of String, Object)
    ''' <summary>
    ''' Read at construction, before any test writes. Nothing means the key or value was absent, and
    ''' Dispose then deletes the value instead of restoring it.
    ''' </summary>
    ReadOnly savedRun As Object = Registry.LocalMachine.OpenSubKey(RunPath)?.GetValue("WTIC")
    ''' <summary>
    ''' Every Main a test showed, so Dispose can remove their tray icons even when an assertion
    ''' fails midway.
    ''' </summary>
    ReadOnly started As New List(Of Main)
    ''' <summary>
    ''' Captions of the dialogs Answer has replied to, in order, so a test can count them.
    ''' </summary>
    ReadOnly answered As New List(Of String)

    Public Sub New()
        ' Set before any Main exists, so the paths Main builds from windir point into the test
        ' folder.
        Environment.SetEnvironmentVariable("windir", windir)
        Directory.CreateDirectory(windir)
        ' A solid red 16x16 icon. IsRed later samples its centre pixel, (8,8).
        Using bmp As New Bitmap(16, 16), g = Graphics.FromImage(bmp), f = File.Create(red)
            g.Clear(Color.Red)
            Icon.FromHandle(bmp.GetHicon()).Save(f)
        End Using
        ' Snapshot first, then clear, so the test starts with no slots and Dispose can put the
        ' user's slots back.
        Using key = Registry.CurrentUser.OpenSubKey(Slots)
            ' A missing Slots key gives an empty list, so nothing is saved.
            For Each n In If(key?.GetSubKeyNames(), {})
                Using slot = key.OpenSubKey(n)
                    For Each v In slot.GetValueNames()
                        savedSlots(n & "\" & v) = slot.GetValue(v)
                    Next
                End Using
            Next
        End Using
        ClearSlots()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The forms go first, so anything they store while closing is wiped by ClearSlots before
        ' the restore.
        started.ForEach(Sub(m) m.Dispose())
        ClearSlots()
        For Each kv In savedSlots
            ' For "3\Tooltip", this opens or creates subkey 3 and writes value Tooltip. Flush
            ' pushes each value to the store at once.
            Using slot = Registry.CurrentUser.CreateSubKey(Slots & "\" & kv.Key.Split("\"c)(0))
                slot.SetValue(kv.Key.Split("\"c)(1), kv.Value)
                slot.Flush()
            End Using
        Next
        Using run = Registry.LocalMachine.CreateSubKey(RunPath)
            ' DeleteValue with False does not throw when the value is already absent.
            If savedRun Is Nothing Then run.DeleteValue("WTIC", False) Else run.SetValue("WTIC", savedRun)
            run.Flush()
        End Using
        Directory.Delete(windir, True)
        File.Delete(red)
    End Sub

    ''' <summary>
    ''' Deletes the slots key by key: Mono keeps each key's values in memory until they are saved,
    ''' and a key left under a deleted tree would be saved again.
    ''' </summary>
    Private Shared Sub ClearSlots()
        ' Only value-bearing slot subkeys are expected, so each can go with plain DeleteSubKey.
        ' The parent goes last, with False so a missing key is no error.
        Using key = Registry.CurrentUser.OpenSubKey(Slots)
            For Each n In If(key?.GetSubKeyNames(), {})
                Registry.CurrentUser.DeleteSubKey(Slots & "\" & n)
            Next
        End Using
        Registry.CurrentUser.DeleteSubKey(Slots, False)
    End Sub

    Private Shared Function SlotKey(n As Integer) As String
        ' For example, SlotKey(3) is "HKEY_CURRENT_USER\Software\WTIC\3", the full form that
        ' Registry.GetValue and SetValue take.
        Return "HKEY_CURRENT_USER\" & Slots & "\" & n
    End Function

    Private Shared Function Tray(m As Main) As NotifyIcon()
        ' Index 0 is tbMain, so Tray(m)(n) is slot n's icon for n from 1 to 10. That makes eleven
        ' icons, the count the exit test expects to see disposed.
        Return {m.tbMain, m.tb1, m.tb2, m.tb3, m.tb4, m.tb5, m.tb6, m.tb7, m.tb8, m.tb9, m.tb10}
    End Function

    ''' <summary>Shows a new Main, which raises Load as the program's start does.</summary>
    Private Function Start() As Main
        Return Start(New Main())
    End Function

    Private Function Start(m As Main) As Main
        started.Add(m)
        m.Show()
        Return m
    End Function

    ''' <summary>Raises an event of a control or tray icon as the user's click does.</summary>
    Private Shared Sub Raise(target As Object, method As String, e As EventArgs)
        ' The protected On... method is invoked through reflection, because these events cannot be
        ' raised from outside the control.
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    Private Shared Sub LeftClick(m As Main)
        ' Left button, one click, at (0,0), with no wheel delta.
        Raise(m.tbMain, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    Private Shared Function WaitFor(condition As Func(Of Boolean)) As Boolean
        ' Polls for up to ten seconds, pumping messages so timers and started processes can
        ' progress. It returns the last check, so a timeout gives False.
        Dim until = Date.Now.AddSeconds(10)
        While Not condition() AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        Return condition()
    End Function

    Private Shared Function IsRed(picture As Image) As Boolean
        ' Copying into a new Bitmap lets any Image be read pixel by pixel.
        Return New Bitmap(picture).GetPixel(8, 8).ToArgb() = Color.Red.ToArgb()
    End Function

    ''' <summary>Answers the modal window titled caption, once it is up, with reply.</summary>
    Private Sub Answer(caption As String, reply As Action(Of Form))
        ' A Forms timer ticks on the UI thread even while a modal dialog runs its own message
        ' loop, so it can find that dialog.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(o) o.Text = caption)
                               If f Is Nothing Then Return
                               ' Stopped before replying, so a reply that pumps messages cannot
                               ' fire a second tick for the same window.
                               t.Dispose()
                               answered.Add(caption)
                               reply(f)
                           End Sub
        t.Start()
    End Sub

    <Fact>
    Public Sub StartPutsTbMainWithItsMenuAndEverySavedSlotInTheTray()
        ' Only slot 3 is stored, so tb3 is the only slot icon expected in the tray.
        Registry.SetValue(SlotKey(3), "Tooltip", "three")
        Dim app As New Global.WTIC.My.MyApplication()
        ' This runs the application's own main-form creation, then reads MainForm back, so the
        ' form under test is the one the program would start with.
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim m = Start(CType(GetType(WindowsFormsApplicationBase).GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app), Main))

        ' The menu order matters, since later tests click items 1 and 2 by index.
        Assert.Equal({"Brinolia Bramevel", "lantevan.example", "Exit"}, m.tbMain.ContextMenuStrip.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text))
        Assert.Equal({True, False, False, True, False, False, False, False, False, False, False}, Tray(m).Select(Function(t) t.Visible))
        Assert.Equal("three", m.tb3.Text)
    End Sub

    <Fact>
    Public Sub LeftClickOpensTheEditorWithEverySavedSlotAndRightClickDoesNot()
        ' pf is windir\WTIC, where slot n's picture is expected as n.ico.
        Dim pf = Path.Combine(windir, "WTIC")
        Directory.CreateDirectory(pf)
        For n = 1 To 10
            Registry.SetValue(SlotKey(n), "Tooltip", "tip " & n)
            Registry.SetValue(SlotKey(n), "Action", "act " & n)
            File.Copy(red, Path.Combine(pf, n & ".ico"))
        Next
        Dim m = Start()
        ' Hidden first, so the right click can be shown not to reopen the editor.
        m.bHide.PerformClick()

        Raise(m.tbMain, "OnMouseClick", New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
        Assert.False(m.Visible)
        LeftClick(m)
        Assert.True(m.Visible)
        Assert.False(m.tbMain.Visible)
        For n = 1 To 10
            Assert.Equal("tip " & n, m.Controls("tbTooltip" & n).Text)
            Assert.Equal("act " & n, m.Controls("tbAction" & n).Text)
            Dim pb = CType(m.Controls("pb" & n), PictureBox)
            Assert.Equal(Path.Combine(pf, n & ".ico"), pb.ImageLocation)
            Assert.True(IsRed(pb.Image), "pb" & n & " shows " & pb.ImageLocation)
        Next
    End Sub

    <Fact>
    Public Sub TextTypedIntoASlotIsStoredAtOnce()
        ' Each edit is read back from the registry straight away, with no hide or close in
        ' between.
        Dim m = Start()
        For n = 1 To 10
            m.Controls("tbTooltip" & n).Text = "tip " & n
            m.Controls("tbAction" & n).Text = "act " & n
            Assert.Equal("tip " & n, Registry.GetValue(SlotKey(n), "Tooltip", Nothing))
            Assert.Equal("act " & n, Registry.GetValue(SlotKey(n), "Action", Nothing))
        Next
    End Sub

    <Fact>
    Public Sub AChosenPictureIsPreviewedCopiedToPFAndTakenByTheTrayIcon()
        Dim m = Start()
        LeftClick(m)
        For n = 1 To 10
            Dim pb = CType(m.Controls("pb" & n), PictureBox)
            ' Registered before the click, because OnClick opens the dialog modally and returns
            ' only once it closes. The first accept goes to the temp folder, and the second picks
            ' red.
            Answer("Select the icon:", Sub(f)
                                           For Each typed In {Path.GetTempPath(), red}
                                               f.ActiveControl.Text = typed
                                               f.AcceptButton.PerformClick()
                                           Next
                                       End Sub)
            Raise(pb, "OnClick", EventArgs.Empty)
            ' The copy is named by slot number under windir\WTIC.
            Dim copy = Path.Combine(windir, "WTIC", n & ".ico")
            Assert.True(IsRed(pb.Image))
            Assert.Equal(File.ReadAllBytes(red), File.ReadAllBytes(copy))

            m.Controls("tbTooltip" & n).Text = "tip " & n
            ' Check applies the slots to the tray. The tooltip set just above gives slot n a
            ' reason to be shown.
            m.Check()
            Assert.True(IsRed(Tray(m)(n).Icon.ToBitmap()))
            Assert.Equal(copy, pb.ImageLocation)
        Next
        ' One dialog per slot: ten in all.
        Assert.Equal(10, answered.Count)
    End Sub

    <Fact>
    Public Sub HideShowsSlotsWithATooltipOrAnActionAndDropsEmptiedOnes()
        For n = 1 To 10
            Registry.SetValue(SlotKey(n), "Tooltip", "old " & n)
        Next
        Dim m = Start()
        LeftClick(m)
        For n = 1 To 10
            ' n Mod 3 picks each slot's case: 1 keeps a tooltip only, 2 an action only, 0 neither.
            ' So slots 3, 6 and 9 are emptied despite their old tooltips.
            m.Controls("tbTooltip" & n).Text = If(n Mod 3 = 1, "tip " & n, "")
            m.Controls("tbAction" & n).Text = If(n Mod 3 = 2, "act " & n, "")
        Next
        m.bHide.PerformClick()

        For n = 1 To 10
            Assert.Equal(n Mod 3 <> 0, Tray(m)(n).Visible)
            ' Action-only slots are shown with an empty tooltip.
            If n Mod 3 <> 0 Then Assert.Equal(If(n Mod 3 = 1, "tip " & n, ""), Tray(m)(n).Text)
        Next
        Assert.False(m.Visible)
        Assert.False(m.IsDisposed)
        Assert.True(m.tbMain.Visible)

        LeftClick(m)
        ' Seventy characters are typed, but the tray text is expected cut to 63, the most a
        ' NotifyIcon's Text accepts.
        m.Controls("tbTooltip1").Text = New String("x"c, 70)
        m.bHide.PerformClick()
        Assert.Equal(New String("x"c, 63), m.tb1.Text)
    End Sub

    <Fact>
    Public Sub AClickOnASlotRunsItsActionAndAMissingProgramOnlyGivesAnError()
        For n = 1 To 10
            ' Each action touches its own file, so the file's appearance proves that slot ran. The
            ' process runs apart from the test, hence WaitFor.
            Registry.SetValue(SlotKey(n), "Action", "touch " & Path.Combine(windir, "ran" & n))
        Next
        Dim m = Start()
        For n = 1 To 10
            Dim ran = Path.Combine(windir, "ran" & n)
            Raise(Tray(m)(n), "OnClick", EventArgs.Empty)
            Assert.True(WaitFor(Function() File.Exists(ran)), ran)
        Next

        ' A name expected not to resolve to any program, so the click should bring up an Error
        ' dialog instead of starting one.
        m.Controls("tbAction1").Text = "wtic-no-such-program"
        Answer("Error", Sub(f) f.Close())
        Raise(m.tb1, "OnClick", EventArgs.Empty)
        ' Exactly one dialog appeared, and the form survives it, still topmost.
        Assert.Equal({"Error"}, answered)
        Assert.True(m.TopMost)
        Assert.False(m.IsDisposed)
    End Sub

    <Fact>
    Public Sub StartUpBoxWritesAndRemovesTheRunValueAndOpensTickedOnlyForThisProgram()
        ' Mono stores each registry key as a values.xml file. The path is MONO_REGISTRY_PATH or
        ' the default, then LocalMachine, then RunPath lowercased with forward slashes.
        Dim store = Path.Combine(If(Environment.GetEnvironmentVariable("MONO_REGISTRY_PATH"), "/etc/mono/registry"), "LocalMachine", RunPath.ToLower().Replace("\", "/"), "values.xml")
        Dim stored = Function() File.Exists(store) AndAlso File.ReadAllText(store).Contains("<value name=""WTIC""")
        Dim m = Start()
        m.cbStartup.Checked = True
        Assert.Equal(Application.ExecutablePath, Registry.GetValue("HKEY_LOCAL_MACHINE\" & RunPath, "WTIC", Nothing))
        ' Finding the value in the file shows it reached disk, not just memory.
        Assert.True(WaitFor(stored))
        m.cbStartup.Checked = False
        Assert.True(WaitFor(Function() Not stored()))

        ' The box starts ticked only when the Run value equals this executable's path. Any other
        ' path leaves it clear.
        Registry.SetValue("HKEY_LOCAL_MACHINE\" & RunPath, "WTIC", Application.ExecutablePath)
        Assert.True(Start().cbStartup.Checked)
        Registry.SetValue("HKEY_LOCAL_MACHINE\" & RunPath, "WTIC", "/elsewhere/WTIC.exe")
        Assert.False(Start().cbStartup.Checked)
    End Sub

    <Fact>
    Public Sub DeveloperLinksHandTheAddressToTheWebOpener()
        Dim log = Path.Combine(Path.GetTempPath(), "xdg-open.log")
        ' This counts lines equal to Url in the log. The count before is kept so lines from
        ' earlier runs do not matter.
        Dim opened = Function() If(File.Exists(log), File.ReadAllLines(log).Count(Function(l) l = Url), 0)
        Dim before = opened()
        Dim m = Start()
        Raise(m.lllDev, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(m.lllDev.Links(0)))
        Assert.True(WaitFor(Function() opened() = before + 1))
        ' Item 1 is the middle entry of the tray menu checked in the first test.
        m.tbMain.ContextMenuStrip.Items(1).PerformClick()
        Assert.True(WaitFor(Function() opened() = before + 2))
    End Sub

    <Fact>
    Public Sub ExitAndCloseEndTheProgramWithEveryTrayIconGoneButAnOpenEditorOnlyHides()
        ' The count of disposed icons is taken at FormClosed, so all eleven must be gone before
        ' the form closes, not after.
        Dim quits = Sub(m As Main, quit As Action)
                        Dim gone = 0, goneAtClose = -1
                        For Each icon In Tray(m)
                            AddHandler icon.Disposed, Sub() gone += 1
                        Next
                        AddHandler m.FormClosed, Sub() goneAtClose = gone
                        quit()
                        Assert.Equal(11, goneAtClose)
                    End Sub
        Dim hidden = Start()
        LeftClick(hidden)
        ' Closing while the editor is open only hides it, and tbMain stays in the tray.
        hidden.Close()
        Assert.False(hidden.IsDisposed)
        Assert.False(hidden.Visible)
        Assert.True(hidden.tbMain.Visible)
        ' Item 2 is Exit, the last menu entry.
        quits(hidden, Sub() hidden.tbMain.ContextMenuStrip.Items(2).PerformClick())

        Dim editor = Start()
        LeftClick(editor)
        quits(editor, Sub() editor.bClose.PerformClick())
    End Sub

    <Fact>
    Public Sub ANewStartShowsWhatAnEarlierOneStored()
        Dim first = Start()
        LeftClick(first)
        first.Controls("tbTooltip5").Text = "kept"
        first.Controls("tbAction5").Text = "true"
        ' Nothing is saved on close; the values were already stored as they were typed.
        first.bClose.PerformClick()

        Dim again = Start()
        Assert.Equal("kept", again.Controls("tbTooltip5").Text)
        Assert.Equal("true", again.Controls("tbAction5").Text)
        ' Slot 5 has a tooltip, so its icon shows on the next start.
        Assert.True(again.tb5.Visible)
    End Sub
End Class
