' Runs one ffmpeg encode for Form6. It builds the command line, adds the quoted output file name,
' starts the process, and then reads ffmpeg's error stream line by line. Each line is shown in a
' label, and its time= value drives the progress bar. This continues until the process exits or
' the abort flag is set.
Imports System.IO
Namespace clever_FFmpeg_GUI
Partial Public Class Form6
    Inherits System.Windows.Forms.Form

    Private Async Sub Button1_ClickAsync(sender As Object, e As EventArgs) Handles Button1.Click
        Button2.Hide()
        GroupBox14.Hide()
        Call Prepare_commandline()
        ' The output name joins the base name, an underscore, the codec and the extension, for
        ' example clip_libx264.mp4.
        output1 = output & "_" & proc_video_codec & out_ext
        Out_file_check(output1)
        Call Open_Processes_check()
        ' Chr(34) wraps the path in double quotes so a path with spaces stays one argument.
        saveas = Chr(34) + output1 + Chr(34)
        zeile &= saveas

        ' The quotes of force_style and the filters' backslashes reach ffmpeg on Mono as well.
        Ffm_proc.StartInfo.Arguments = Mono_args(zeile)
        If show_cmd = 1 Then
            MessageBox.Show("ffmpeg.exe " & zeile, "ffmpeg Command Line")
        End If

        Button1.Hide()
        Button4.Show()
        Label4.Show()
        Label9.Show()
        Label17.Show()
        Label18.Select()
        Label4.Text = ""
        ProgressBar1.Show()

        Ffm_proc.Start()
        ProcessId = Ffm_proc.Id

        Dim s As StreamReader = Ffm_proc.StandardError
        Dim line1 As String
        Dim inst As Integer

        Do
            line1 = Await s.ReadLineAsync()
            Label9.Text = String.Format("{0, -15}{1}", "FFmpeg:", line1)
            inst = InStr(1, line1, "time=")

            If aborted <> 1 Then
                Try
                    If (inst > 0 And New_time <> "") Then
                        ' InStr is 1-based, so the 0-based index inst+4 starts just after "time="
                        ' and takes 11 characters, such as 00:01:30.50.
                        time1 = line1.Substring(inst + 4, 11)
                        ' For example, 90500 ms against a New_time of 181000 gives 50. The result
                        ' is clamped to 0–100, and the empty Catch skips lines that fail to parse.
                        per_cent = Math.Min(Math.Max(Math.Round(((TimeSpan.Parse(time1).TotalMilliseconds) / Val(New_time) * 100)), 0), 100)

                        ProgressBar1.Value = per_cent
                        Label4.Text = per_cent & "%"
                    End If
                Catch ex As Exception
                End Try
            Else
                Exit Do
            End If
        Loop Until Ffm_proc.HasExited
        s.Close()
        Ffm_proc.Close()

        ' The bar is set to 100% after the loop, whether it ended by exit or by abort.
        ProgressBar1.Value = 100
        Label4.Text = "100%"
        Button2.Show()
        Call P_closed()
    End Sub

End Class
End Namespace
