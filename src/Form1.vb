''' <summary>
''' Lets the user pick a game folder, a bot count and a bot skill, and turns them into a batch
''' script shown in TextBox2 that rebuilds AIDefault.ai in the folder's AI subfolder with echo
''' commands. Button2 must run first, since Button4 and Button5 only write out whatever TextBox2
''' holds. Button4 saves it as a backup, while Button5 saves it to c:\temp and runs it hidden.
''' Button3 shows or hides the lower part of the form by switching its height.
''' </summary>
Public Class Form1

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        Label2.Text = TrackBar1.Value.ToString
        FolderBrowserDialog1.SelectedPath = "c:\"
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        Label3.Text = Str(TrackBar2.Value)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.ProgramFiles
        FolderBrowserDialog1.ShowDialog()
        TextBox1.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim AmountBots As Object
        ' Str puts a leading space before non-negative numbers, hence the Trim. Skill is the
        ' slider read as hundredths, so 42 gives "0.42", and values below 10 get an extra zero, so
        ' 5 gives "0.05".
        Dim BotsSkill As Object = Trim("0." + Trim(Str(TrackBar2.Value)))
        If TrackBar2.Value < 10 Then BotsSkill = Trim("0.0" + Trim(Str(TrackBar2.Value)))
        ' The count is one less than the slider, floored at zero: 8 gives 7, and both 0 and 1 give
        ' 0.
        AmountBots = Trim(Str(Math.Max(TrackBar1.Value - 1, 0)))
        ' A slider value of 100 would otherwise produce "0.100", so it becomes full skill.
        If BotsSkill = "0.100" Then BotsSkill = "1.0"
        TextBox2.Text = "cd /d " + Chr(34) + TextBox1.Text + Chr(34) + vbCrLf
        ' With no folder chosen, the script falls back to c:\temp and creates an AI folder there.
        If TextBox1.Text = "" Then TextBox2.Text = "cd /d c:\temp" + vbCrLf + "md AI" + vbCrLf
        TextBox2.Text = TextBox2.Text + "cd AI" + vbCrLf

        ' Every echo below appends with >>, so the old file is removed first to keep new settings
        ' from stacking onto old ones.
        TextBox2.Text = TextBox2.Text + "del AIDefault.ai" + vbCrLf

        TextBox2.Text = TextBox2.Text + "echo aiSettings.setNSides 2 >> AIDefault.ai" + vbCrLf
        TextBox2.Text = TextBox2.Text + "echo aiSettings.setAutoSpawnBots 1 >> AIDefault.ai" + vbCrLf
        TextBox2.Text = TextBox2.Text + vbCrLf
        TextBox2.Text = TextBox2.Text + "echo aiSettings.overrideMenuSettings 1 >> AIDefault.ai" + vbCrLf
        TextBox2.Text = TextBox2.Text + "echo aiSettings.setMaxNBots " + AmountBots + " >> AIDefault.ai" + vbCrLf
        TextBox2.Text = TextBox2.Text + "echo aiSettings.maxBotsIncludeHumans 0 >> AIDefault.ai" + vbCrLf
        TextBox2.Text = TextBox2.Text + "echo aiSettings.setBotSkill " + BotsSkill + " >> AIDefault.ai" + vbCrLf
        TextBox2.Text = TextBox2.Text + vbCrLf
        TextBox2.Text = TextBox2.Text + "echo run BotNames.ai >> AIDefault.ai" + vbCrLf
        TextBox2.Text = TextBox2.Text + vbCrLf
        TextBox2.Text = TextBox2.Text + "echo aiSettings.setInformationGridDimension 32 >> AIDefault.ai" + vbCrLf
        TextBox2.Text = TextBox2.Text + "echo run AIPathFinding.ai >> AIDefault.ai" + vbCrLf
        TextBox2.Text = TextBox2.Text + vbCrLf
        TextBox2.Text = TextBox2.Text + "echo rem EOF >> AIDefault.ai" + vbCrLf
        TextBox2.Text = TextBox2.Text + vbCrLf

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Any height other than 527 counts as collapsed and is expanded.
        If (Me.Height = 527) Then
            Me.Height = 253
        Else
            Me.Height = 527
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            System.IO.Directory.CreateDirectory("c:\temp") ' Anlegen 
        Catch
        End Try
        Dim FILE_NAME As String = "Backup_ChangeBots.bat"
        ' The relative name resolves against the current directory, and FileMode.Create overwrites
        ' an earlier backup.
        Dim objWriter As New System.IO.StreamWriter(New IO.FileStream(FILE_NAME, IO.FileMode.Create))
        objWriter.WriteLine(TextBox2.Text)
        objWriter.Close()
        MsgBox("File saved as " + Chr(34) + "Backup_ChangeBots.bat" + Chr(34) + " in tool folder.", MsgBoxStyle.Information)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            System.IO.Directory.CreateDirectory("c:\temp") ' Anlegen 
        Catch
        End Try
        Dim FILE_NAME As String = "c:\temp\Script_ChangeBots.bat"
        Dim objWriter As New System.IO.StreamWriter(New IO.FileStream(FILE_NAME, IO.FileMode.Create))
        objWriter.WriteLine(TextBox2.Text)
        objWriter.Close()
        ' Shell does not wait by default, so the message can appear before the script finishes.
        Shell("c:\temp\Script_ChangeBots.bat", AppWinStyle.Hide)
        MsgBox("The new Settings are ready. Now you can start your Game :-)", MsgBoxStyle.Information)
    End Sub
End Class
