' Runs a notification-area launcher with ten slots, each made of a tray icon, an editable tooltip,
' a command line and a picture. Each slot's tooltip and command are kept as the Tooltip and Action
' values under HKEY_CURRENT_USER\Software\WTIC\<slot>, and its picture is kept as <slot>.ico in
' the folder held by PF. Check reads all ten slots back into the text boxes, previews and tray
' icons, and shows a tray icon only when its slot has text. The TextChanged handlers write each
' edit straight to the registry, and clicking a slot's tray icon runs its command with Shell. The
' Closer flag decides whether closing the form hides it back to tbMain or disposes every tray icon
' and lets the program end.
Imports System.IO
Public Class Main
    Inherits System.Windows.Forms.Form
#Region " API Functions "
    Public Declare Function GetPrivateProfileStringA Lib "kernel32" (ByVal Section As String, ByVal Key As String, ByVal DefaultValue As String, ByVal ReturnedString As String, ByVal Size As Integer, ByVal INIFile As String) As Integer
    Public Declare Function WritePrivateProfileStringA Lib "kernel32" (ByVal Section As String, ByVal Key As String, ByVal Value As String, ByVal INIFile As String) As Integer
#End Region
    ''' <summary>
    ''' Folder for the copied slot pictures, with a trailing separator so a file name can be
    ''' appended directly: if windir is C:\Windows, PF is C:\Windows\WTIC\ and slot 3's picture is
    ''' C:\Windows\WTIC\3.ico.
    ''' </summary>
    Dim PF As String = Path.Combine(Environment.GetEnvironmentVariable("windir"), "WTIC") & Path.DirectorySeparatorChar
    ''' <summary>
    ''' True lets the next close go ahead and dispose the tray icons; False turns it into a hide. In
    ''' the handlers shown, tbMain is made visible at the same moment Closer returns to True, so
    ''' Exit on tbMain's menu always ends the program.
    ''' </summary>
    Dim Closer As Boolean = True
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Reads one setting of a slot: GetKey(4, "Action") reads the Action value under
    ''' HKEY_CURRENT_USER\Software\WTIC\4, and gives "" when that subkey exists but has no such
    ''' value.
    ''' </summary>
    Public Function GetKey(ByVal No As Integer, ByVal Key As String) As String
        Return My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\WTIC\" & No.ToString, Key, "")
    End Function
    ''' <summary>
    ''' Writes one slot setting as a string; Registry.SetValue creates the slot's subkey on first
    ''' use, so a new slot needs no setup.
    ''' </summary>
    Public Sub SetKey(ByVal No As Integer, ByVal Key As String, ByVal Value As String)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\WTIC\" & No.ToString, Key, Value)
    End Sub
    ''' <summary>
    ''' Reloads all ten slots in the same order and shape, then the startup checkbox. It runs at
    ''' load, when the editor is shown, and when it is hidden again, so tray icons pick up edited
    ''' tooltips and newly chosen pictures only at those moments.
    ''' </summary>
    Public Sub Check()
        If GetKey(1, "Tooltip") <> "" Or GetKey(1, "Action") <> "" Then
            ' With settings but no picture file, tb1 keeps the Icon it already had and only its
            ' text and visibility change.
            If My.Computer.FileSystem.FileExists(PF & "1.ico") Then
                pb1.Load(PF & "1.ico")
                ' NotifyIcon needs an Icon, so the preview is copied to a bitmap and turned into an
                ' icon handle. Load has read the file and let it go, so a newly chosen picture can
                ' be copied over it.
                Using bmp As New Bitmap(pb1.Image)
                    tb1.Icon = Icon.FromHandle(bmp.GetHicon())
                End Using
            End If
            ' Setting the text boxes raises their TextChanged handlers, which write the same
            ' values straight back to the registry.
            tbTooltip1.Text = GetKey(1, "Tooltip")
            tbAction1.Text = GetKey(1, "Action")
            ' A tray icon's tooltip holds at most 63 characters.
            tb1.Text = Strings.Left(tbTooltip1.Text, 63)
            tb1.Visible = True
        Else
            ' A slot whose Tooltip and Action are both empty has no tray icon, so clearing both
            ' text boxes removes it at the next Check.
            tb1.Visible = False
        End If
        ' Slot 2 repeats slot 1 with subkey WTIC\2, file 2.ico and the controls numbered 2; the
        ' later slots follow the same pattern.
        If GetKey(2, "Tooltip") <> "" Or GetKey(2, "Action") <> "" Then
            If My.Computer.FileSystem.FileExists(PF & "2.ico") Then
                pb2.Load(PF & "2.ico")
                Using bmp As New Bitmap(pb2.Image)
                    tb2.Icon = Icon.FromHandle(bmp.GetHicon())
                End Using
            End If
            tbTooltip2.Text = GetKey(2, "Tooltip")
            tbAction2.Text = GetKey(2, "Action")
            ' Same cut as slot 1: an 80-character tooltip shows only its first 63 characters in
            ' the tray, a 10-character one is kept whole, and the text box and registry keep the
            ' full text.
            tb2.Text = Strings.Left(tbTooltip2.Text, 63)
            tb2.Visible = True
        Else
            tb2.Visible = False
        End If
        ' Each remaining block differs only by its slot number, which appears in the subkey, the
        ' .ico name and every control name; a change to one block has to be made in all ten.
        If GetKey(3, "Tooltip") <> "" Or GetKey(3, "Action") <> "" Then
            If My.Computer.FileSystem.FileExists(PF & "3.ico") Then
                pb3.Load(PF & "3.ico")
                Using bmp As New Bitmap(pb3.Image)
                    tb3.Icon = Icon.FromHandle(bmp.GetHicon())
                End Using
            End If
            tbTooltip3.Text = GetKey(3, "Tooltip")
            tbAction3.Text = GetKey(3, "Action")
            tb3.Text = Strings.Left(tbTooltip3.Text, 63)
            tb3.Visible = True
        Else
            tb3.Visible = False
        End If
        If GetKey(4, "Tooltip") <> "" Or GetKey(4, "Action") <> "" Then
            If My.Computer.FileSystem.FileExists(PF & "4.ico") Then
                pb4.Load(PF & "4.ico")
                Using bmp As New Bitmap(pb4.Image)
                    tb4.Icon = Icon.FromHandle(bmp.GetHicon())
                End Using
            End If
            tbTooltip4.Text = GetKey(4, "Tooltip")
            tbAction4.Text = GetKey(4, "Action")
            tb4.Text = Strings.Left(tbTooltip4.Text, 63)
            tb4.Visible = True
        Else
            tb4.Visible = False
        End If
        If GetKey(5, "Tooltip") <> "" Or GetKey(5, "Action") <> "" Then
            If My.Computer.FileSystem.FileExists(PF & "5.ico") Then
                pb5.Load(PF & "5.ico")
                Using bmp As New Bitmap(pb5.Image)
                    tb5.Icon = Icon.FromHandle(bmp.GetHicon())
                End Using
            End If
            tbTooltip5.Text = GetKey(5, "Tooltip")
            tbAction5.Text = GetKey(5, "Action")
            tb5.Text = Strings.Left(tbTooltip5.Text, 63)
            tb5.Visible = True
        Else
            tb5.Visible = False
        End If
        If GetKey(6, "Tooltip") <> "" Or GetKey(6, "Action") <> "" Then
            If My.Computer.FileSystem.FileExists(PF & "6.ico") Then
                pb6.Load(PF & "6.ico")
                Using bmp As New Bitmap(pb6.Image)
                    tb6.Icon = Icon.FromHandle(bmp.GetHicon())
                End Using
            End If
            tbTooltip6.Text = GetKey(6, "Tooltip")
            tbAction6.Text = GetKey(6, "Action")
            tb6.Text = Strings.Left(tbTooltip6.Text, 63)
            tb6.Visible = True
        Else
            tb6.Visible = False
        End If
        If GetKey(7, "Tooltip") <> "" Or GetKey(7, "Action") <> "" Then
            If My.Computer.FileSystem.FileExists(PF & "7.ico") Then
                pb7.Load(PF & "7.ico")
                Using bmp As New Bitmap(pb7.Image)
                    tb7.Icon = Icon.FromHandle(bmp.GetHicon())
                End Using
            End If
            tbTooltip7.Text = GetKey(7, "Tooltip")
            tbAction7.Text = GetKey(7, "Action")
            tb7.Text = Strings.Left(tbTooltip7.Text, 63)
            tb7.Visible = True
        Else
            tb7.Visible = False
        End If
        If GetKey(8, "Tooltip") <> "" Or GetKey(8, "Action") <> "" Then
            If My.Computer.FileSystem.FileExists(PF & "8.ico") Then
                pb8.Load(PF & "8.ico")
                Using bmp As New Bitmap(pb8.Image)
                    tb8.Icon = Icon.FromHandle(bmp.GetHicon())
                End Using
            End If
            tbTooltip8.Text = GetKey(8, "Tooltip")
            tbAction8.Text = GetKey(8, "Action")
            tb8.Text = Strings.Left(tbTooltip8.Text, 63)
            tb8.Visible = True
        Else
            tb8.Visible = False
        End If
        If GetKey(9, "Tooltip") <> "" Or GetKey(9, "Action") <> "" Then
            If My.Computer.FileSystem.FileExists(PF & "9.ico") Then
                pb9.Load(PF & "9.ico")
                Using bmp As New Bitmap(pb9.Image)
                    tb9.Icon = Icon.FromHandle(bmp.GetHicon())
                End Using
            End If
            tbTooltip9.Text = GetKey(9, "Tooltip")
            tbAction9.Text = GetKey(9, "Action")
            tb9.Text = Strings.Left(tbTooltip9.Text, 63)
            tb9.Visible = True
        Else
            tb9.Visible = False
        End If
        If GetKey(10, "Tooltip") <> "" Or GetKey(10, "Action") <> "" Then
            ' The number is joined as text, so slot 10's picture is 10.ico.
            If My.Computer.FileSystem.FileExists(PF & "10.ico") Then
                pb10.Load(PF & "10.ico")
                Using bmp As New Bitmap(pb10.Image)
                    tb10.Icon = Icon.FromHandle(bmp.GetHicon())
                End Using
            End If
            tbTooltip10.Text = GetKey(10, "Tooltip")
            tbAction10.Text = GetKey(10, "Action")
            tb10.Text = Strings.Left(tbTooltip10.Text, 63)
            tb10.Visible = True
        Else
            tb10.Visible = False
        End If
        ' The box is ticked only when the Run entry holds exactly this executable's path, and
        ' Check never clears it. Ticking it here raises cbStartup_CheckedChanged, which writes the
        ' same path back.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Run", "WTIC", "") = Application.ExecutablePath Then
            cbStartup.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Shared by two menu items and lllDev, so it must not depend on which one sent it. Mono does
    ''' not hand an address on to the system's opener by itself, so there it goes to xdg-open.
    ''' </summary>
    Public Sub iDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", "http://www.lantevan.example/")
        Else
            ' The .NET Framework starts the address through the shell by default, so Windows opens
            ' it with the handler registered for it.
            Process.Start("http://www.lantevan.example/")
        End If
    End Sub
    ''' <summary>
    ''' Reached from tbMain's Exit item; since tbMain is visible only while Closer is True, this
    ''' close takes the dispose branch of Main_FormClosing.
    ''' </summary>
    Public Sub iExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Places the window at the lower right of the working area with a small margin: on a
        ' 1920×1040 working area it lands at (1345, 625), 575 and 415 being the window size plus 6
        ' and 7 pixels.
        Size = New Size(569, 408)
        Location = New Point(My.Computer.Screen.WorkingArea.Width - 575, My.Computer.Screen.WorkingArea.Height - 415)
        Hide()
        tbMain.ContextMenuStrip = New ContextMenuStrip
        ' The first two items both go to iDev_Click, which ignores its sender, so they open the
        ' same page.
        tbMain.ContextMenuStrip.Items.Add("Brinolia Bramevel", My.Resources.devicon, AddressOf iDev_Click)
        tbMain.ContextMenuStrip.Items.Add("lantevan.example", My.Resources.d2wicon, AddressOf iDev_Click)
        tbMain.ContextMenuStrip.Items.Add("Exit", My.Resources.exiticon, AddressOf iExit_Click)
        ' PF has to exist before any pbN_Click copies a picture into it; Check only tests for
        ' files there.
        If Not My.Computer.FileSystem.DirectoryExists(PF) Then My.Computer.FileSystem.CreateDirectory(PF)
        Check()
    End Sub
    Private Sub Main_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Disposing each NotifyIcon removes it from the notification area immediately instead of
        ' leaving it behind after the process exits.
        If Closer Then
            ' The slot icons and tbMain are disposed so they leave the notification area when the
            ' program ends.
            tbMain.Dispose()
            tb1.Dispose()
            tb2.Dispose()
            tb3.Dispose()
            tb4.Dispose()
            tb5.Dispose()
            tb6.Dispose()
            tb7.Dispose()
            tb8.Dispose()
            tb9.Dispose()
            tb10.Dispose()
        Else
            ' Cancelling keeps the form alive: it goes back to the tray behind tbMain, and Closer
            ' is reset so the next close really ends the program.
            e.Cancel = True
            Hide()
            tbMain.Visible = True
            Closer = True
            ' Reloads the slots so the tray icons show the tooltips, pictures and visibility that
            ' were edited while the form was open.
            Check()
        End If
    End Sub
    Private Sub tbMain_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbMain.MouseClick
        ' Only the left button opens the editor; the right button is left to tbMain's context
        ' menu.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Show()
            WindowState = FormWindowState.Normal
            tbMain.Visible = False
            ' While the editor is open, closing its window only hides it again.
            Closer = False
            Check()
        End If
    End Sub
    Private Sub cbStartup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbStartup.CheckedChanged
        ' Both branches change the machine-wide Run key, so they take effect only when the process
        ' may write to HKEY_LOCAL_MACHINE.
        If cbStartup.Checked Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Run", "WTIC", Application.ExecutablePath)
        Else
            ' Unticking removes the WTIC value through reg.exe; /F deletes it without asking for
            ' confirmation.
            Shell("CMD /C REG DELETE HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Run /V WTIC /F", AppWinStyle.MinimizedFocus)
        End If
    End Sub
    Private Sub lllDev_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lllDev.LinkClicked
        ' Forwards to iDev_Click, which opens the page whatever the sender is.
        iDev_Click(sender, e)
    End Sub
    Private Sub bClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bClose.Click
        ' Setting Closer first makes Main_FormClosing dispose the tray icons rather than hide the
        ' form.
        Closer = True
        Close()
    End Sub
    Private Sub bHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bHide.Click
        Check()
        ' Closer has to be False before Close so that Main_FormClosing cancels the close, hides
        ' the form and shows tbMain; that branch calls Check once more.
        Closer = False
        Close()
    End Sub
    Private Sub pb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb1.Click
        ' oIcon is one dialog shared by all ten slots; cancelling it leaves the preview and the
        ' stored picture as they were.
        If oIcon.ShowDialog = Windows.Forms.DialogResult.OK Then
            pb1.Image = Image.FromFile(oIcon.FileName)
            ' The copy in PF is what Check loads later, so the tray icon changes only when the
            ' form is next hidden or shown.
            FileCopy(oIcon.FileName, PF & "1.ico")
        End If
    End Sub
    Private Sub tbTooltip1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTooltip1.TextChanged
        ' Every keystroke is stored at once, so there is no separate save step; the tray tooltip
        ' follows at the next Check.
        SetKey(1, "Tooltip", tbTooltip1.Text)
    End Sub
    Private Sub tbAction1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAction1.TextChanged
        SetKey(1, "Action", tbAction1.Text)
    End Sub
    Private Sub tb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb1.Click
        Try
            ' Shell runs the text as a program path followed by its arguments and returns without
            ' waiting for the program to finish.
            Shell(tbAction1.Text, AppWinStyle.MinimizedFocus)
        Catch ex As Exception
            ' The form is dropped from the top so the error box can appear in front of it, then it
            ' is put back on top whatever its earlier TopMost setting was.
            TopMost = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            TopMost = True
        End Try
    End Sub
    Private Sub pb2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb2.Click
        If oIcon.ShowDialog = Windows.Forms.DialogResult.OK Then
            pb2.Image = Image.FromFile(oIcon.FileName)
            ' Same as slot 1, with the picture stored as 2.ico.
            FileCopy(oIcon.FileName, PF & "2.ico")
        End If
    End Sub
    Private Sub tbTooltip2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTooltip2.TextChanged
        SetKey(2, "Tooltip", tbTooltip2.Text)
    End Sub
    Private Sub tbAction2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAction2.TextChanged
        SetKey(2, "Action", tbAction2.Text)
    End Sub
    Private Sub tb2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb2.Click
        Try
            Shell(tbAction2.Text, AppWinStyle.MinimizedFocus)
        Catch ex As Exception
            TopMost = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            TopMost = True
        End Try
    End Sub
    Private Sub pb3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb3.Click
        If oIcon.ShowDialog = Windows.Forms.DialogResult.OK Then
            pb3.Image = Image.FromFile(oIcon.FileName)
            ' Slot 3's picture becomes 3.ico, which Check reads for tb3.
            FileCopy(oIcon.FileName, PF & "3.ico")
        End If
    End Sub
    Private Sub tbTooltip3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTooltip3.TextChanged
        SetKey(3, "Tooltip", tbTooltip3.Text)
    End Sub
    Private Sub tbAction3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAction3.TextChanged
        SetKey(3, "Action", tbAction3.Text)
    End Sub
    Private Sub tb3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb3.Click
        Try
            Shell(tbAction3.Text, AppWinStyle.MinimizedFocus)
        Catch ex As Exception
            TopMost = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            TopMost = True
        End Try
    End Sub
    Private Sub pb4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb4.Click
        If oIcon.ShowDialog = Windows.Forms.DialogResult.OK Then
            pb4.Image = Image.FromFile(oIcon.FileName)
            FileCopy(oIcon.FileName, PF & "4.ico")
        End If
    End Sub
    Private Sub tbTooltip4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTooltip4.TextChanged
        SetKey(4, "Tooltip", tbTooltip4.Text)
    End Sub
    Private Sub tbAction4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAction4.TextChanged
        ' Stored under WTIC\4 and run by tb4_Click from the text box, not from the registry.
        SetKey(4, "Action", tbAction4.Text)
    End Sub
    Private Sub tb4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb4.Click
        Try
            Shell(tbAction4.Text, AppWinStyle.MinimizedFocus)
        Catch ex As Exception
            TopMost = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            TopMost = True
        End Try
    End Sub
    Private Sub pb5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb5.Click
        If oIcon.ShowDialog = Windows.Forms.DialogResult.OK Then
            pb5.Image = Image.FromFile(oIcon.FileName)
            FileCopy(oIcon.FileName, PF & "5.ico")
        End If
    End Sub
    Private Sub tbTooltip5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTooltip5.TextChanged
        SetKey(5, "Tooltip", tbTooltip5.Text)
    End Sub
    Private Sub tbAction5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAction5.TextChanged
        SetKey(5, "Action", tbAction5.Text)
    End Sub
    Private Sub tb5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb5.Click
        Try
            ' A command that cannot be started raises an exception here, which becomes an error
            ' box instead of ending the program.
            Shell(tbAction5.Text, AppWinStyle.MinimizedFocus)
        Catch ex As Exception
            TopMost = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            TopMost = True
        End Try
    End Sub
    Private Sub pb6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb6.Click
        If oIcon.ShowDialog = Windows.Forms.DialogResult.OK Then
            pb6.Image = Image.FromFile(oIcon.FileName)
            FileCopy(oIcon.FileName, PF & "6.ico")
        End If
    End Sub
    Private Sub tbTooltip6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTooltip6.TextChanged
        SetKey(6, "Tooltip", tbTooltip6.Text)
    End Sub
    Private Sub tbAction6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAction6.TextChanged
        SetKey(6, "Action", tbAction6.Text)
    End Sub
    Private Sub tb6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb6.Click
        Try
            Shell(tbAction6.Text, AppWinStyle.MinimizedFocus)
        Catch ex As Exception
            TopMost = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            TopMost = True
        End Try
    End Sub
    Private Sub pb7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb7.Click
        If oIcon.ShowDialog = Windows.Forms.DialogResult.OK Then
            pb7.Image = Image.FromFile(oIcon.FileName)
            ' Slot 7's picture becomes 7.ico, which Check reads for tb7.
            FileCopy(oIcon.FileName, PF & "7.ico")
        End If
    End Sub
    Private Sub tbTooltip7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTooltip7.TextChanged
        SetKey(7, "Tooltip", tbTooltip7.Text)
    End Sub
    Private Sub tbAction7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAction7.TextChanged
        SetKey(7, "Action", tbAction7.Text)
    End Sub
    Private Sub tb7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb7.Click
        Try
            Shell(tbAction7.Text, AppWinStyle.MinimizedFocus)
        Catch ex As Exception
            TopMost = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            TopMost = True
        End Try
    End Sub
    Private Sub pb8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb8.Click
        If oIcon.ShowDialog = Windows.Forms.DialogResult.OK Then
            pb8.Image = Image.FromFile(oIcon.FileName)
            FileCopy(oIcon.FileName, PF & "8.ico")
        End If
    End Sub
    Private Sub tbTooltip8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTooltip8.TextChanged
        SetKey(8, "Tooltip", tbTooltip8.Text)
    End Sub
    Private Sub tbAction8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAction8.TextChanged
        SetKey(8, "Action", tbAction8.Text)
    End Sub
    Private Sub tb8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb8.Click
        Try
            ' Runs whatever tbAction8 holds at the moment of the click, including edits not yet
            ' reflected in the tray tooltip.
            Shell(tbAction8.Text, AppWinStyle.MinimizedFocus)
        Catch ex As Exception
            TopMost = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            TopMost = True
        End Try
    End Sub
    Private Sub pb9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb9.Click
        If oIcon.ShowDialog = Windows.Forms.DialogResult.OK Then
            pb9.Image = Image.FromFile(oIcon.FileName)
            FileCopy(oIcon.FileName, PF & "9.ico")
        End If
    End Sub
    Private Sub tbTooltip9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTooltip9.TextChanged
        SetKey(9, "Tooltip", tbTooltip9.Text)
    End Sub
    Private Sub tbAction9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAction9.TextChanged
        SetKey(9, "Action", tbAction9.Text)
    End Sub
    Private Sub tb9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb9.Click
        Try
            Shell(tbAction9.Text, AppWinStyle.MinimizedFocus)
        Catch ex As Exception
            TopMost = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            TopMost = True
        End Try
    End Sub
    Private Sub pb10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb10.Click
        If oIcon.ShowDialog = Windows.Forms.DialogResult.OK Then
            pb10.Image = Image.FromFile(oIcon.FileName)
            ' Slot 10 stores its picture as 10.ico, the same name Check looks for.
            FileCopy(oIcon.FileName, PF & "10.ico")
        End If
    End Sub
    Private Sub tbTooltip10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTooltip10.TextChanged
        SetKey(10, "Tooltip", tbTooltip10.Text)
    End Sub
    Private Sub tbAction10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAction10.TextChanged
        ' Like the other slots, an empty Action together with an empty Tooltip hides tb10 at the
        ' next Check.
        SetKey(10, "Action", tbAction10.Text)
    End Sub
    Private Sub tb10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb10.Click
        Try
            ' Same handling as slot 1: a failure to start shows its message in an error box and
            ' leaves the form on top.
            Shell(tbAction10.Text, AppWinStyle.MinimizedFocus)
        Catch ex As Exception
            TopMost = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            TopMost = True
        End Try
    End Sub
End Class
