' Drives Form1 as the program shows it: controls are set and buttons clicked with PerformClick.
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Form As New Form1

    Public Sub New()
        ' The scripts that Make builds for a typed folder change into AI without creating it, so
        ' the folder must already exist.
        Directory.CreateDirectory(Path.Combine(Folder, "AI"))
        ' Relative file names, such as the backup read at the end of the save test, resolve inside
        ' the test folder.
        Directory.SetCurrentDirectory(Folder)
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
        ' The process leaves the test folder first, so that folder is not the current directory
        ' when it is deleted with its contents.
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(Folder, True)
    End Sub

    ' MsgBox is modal: a timer closes whatever other form opens while the button works.
    Private Function ClickAndCloseMessage(ByVal Button As Button) As Boolean
        Dim Shown As Boolean = False
        ' A Forms timer ticks on the UI thread, which still runs during a modal message loop. Each
        ' tick closes the first open form other than Form and records that one appeared.
        Using Closer As New Timer With {.Interval = 100}
            AddHandler Closer.Tick, Sub()
                                        For Each Open As Form In Application.OpenForms
                                            If Open IsNot Form Then Shown = True : Open.Close() : Exit For
                                        Next
                                    End Sub
            Closer.Start()
            Button.PerformClick()
        End Using
        ' False means the click finished without opening any other form.
        Return Shown
    End Function

    Private Shared Sub Scroll(ByVal Slider As TrackBar, ByVal Value As Integer)
        Slider.Value = Value
        ' Setting Value does not raise Scroll, so the protected OnScroll is called through
        ' reflection to run the form's scroll handlers.
        GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Slider, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub MakeWritesTheBotsLessThePlayerForTheTypedFolder()
        Form.TextBox1.Text = Folder
        Form.TrackBar1.Value = 10
        Form.Button2.PerformClick()
        ' A slider value of 10 must give setMaxNBots 9.
        Assert.StartsWith("cd /d """ & Folder & """" & vbCrLf & "cd AI" & vbCrLf & "del AIDefault.ai" & vbCrLf, Form.TextBox2.Text)
        Assert.Contains("echo aiSettings.setMaxNBots 9 >> AIDefault.ai" & vbCrLf, Form.TextBox2.Text)
    End Sub

    <Fact>
    Public Sub MakeWithNoFolderWorksInTemp()
        Form.Button2.PerformClick()
        ' With TextBox1 left empty, the script works in c:\temp and creates AI before entering it.
        Assert.StartsWith("cd /d c:\temp" & vbCrLf & "md AI" & vbCrLf & "cd AI" & vbCrLf, Form.TextBox2.Text)
    End Sub

    <Theory>
    <InlineData(5, "0.05")>
    <InlineData(70, "0.70")>
    <InlineData(100, "1.0")>
    Public Sub MakeWritesTheSkillAsAFraction(ByVal Skill As Integer, ByVal Expected As String)
        ' The expected text is not a fixed format: 5 gives 0.05, 70 gives 0.70, and 100 gives 1.0.
        Form.TrackBar2.Value = Skill
        Form.Button2.PerformClick()
        Assert.Contains("echo aiSettings.setBotSkill " & Expected & " >> AIDefault.ai" & vbCrLf, Form.TextBox2.Text)
    End Sub

    <Fact>
    Public Sub ScrollingShowsEachSlidersNumber()
        Scroll(Form.TrackBar1, 120)
        Scroll(Form.TrackBar2, 45)
        Assert.Equal("120", Form.Label2.Text)
        Assert.Equal("45", Form.Label3.Text.Trim())
    End Sub

    <Fact>
    Public Sub ViewSwitchesBetweenTheTwoHeights()
        Form.Button3.PerformClick()
        Assert.Equal(527, Form.Height)
        Form.Button3.PerformClick()
        Assert.Equal(253, Form.Height)
        Form.Button3.PerformClick()
        Assert.Equal(527, Form.Height)
    End Sub

    <Fact>
    Public Sub SaveReplacesTheBackupInTheWorkingFolder()
        ' A long file written beforehand shows that saving replaces the backup rather than
        ' appending to it.
        File.WriteAllText("Backup_ChangeBots.bat", New String("x"c, 2000))
        Form.Button2.PerformClick()
        Assert.True(ClickAndCloseMessage(Form.Button4))
        Assert.Equal(Form.TextBox2.Text & Environment.NewLine, File.ReadAllText(Path.Combine(Folder, "Backup_ChangeBots.bat")))
    End Sub

    <Fact>
    Public Sub ExecuteRecreatesTheModsAIDefault()
        Dim Settings As String = Path.Combine(Folder, "AI", "AIDefault.ai")
        ' If the first line is setNSides and not this text, the script deleted the old file before
        ' appending to it.
        File.WriteAllText(Settings, "old settings" & vbCrLf)
        Form.TextBox1.Text = Folder
        Form.TrackBar1.Value = 10
        Form.TrackBar2.Value = 5
        Form.Button2.PerformClick()
        Assert.True(ClickAndCloseMessage(Form.Button5))
        ' The echoed text keeps the space before >>, so lines are trimmed before they are
        ' compared.
        Dim Lines As String() = File.ReadAllLines(Settings).Select(Function(Line) Line.Trim()).ToArray()
        Assert.Equal("aiSettings.setNSides 2", Lines.First())
        Assert.Contains("aiSettings.setMaxNBots 9", Lines)
        Assert.Contains("aiSettings.setBotSkill 0.05", Lines)
        Assert.Equal("rem EOF", Lines.Last())
    End Sub
End Class
