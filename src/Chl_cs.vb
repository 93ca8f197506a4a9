Namespace clever_FFmpeg_GUI
Public Class Chl_cs
    Private Sub Chl_cs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = bg_color_code
        Me.ControlBox = False

        Call Start_controls()


    End Sub

    Private Sub Start_controls()

        Call CH_info()

    End Sub

    Private Sub End_controls()

        ' Empty input leaves the dialog open.
        If TextBox1.Text = "" Then
            msbx_info = "You have entered nothing." & "~Error!~1"
            Call Show_msbx(msbx_cf)
            Exit Sub
        End If

        Call Replace_ch()

        ' Commas become decimal points, and "?" ends this channel's entry in customs.
        Ch_remap.customs &= TextBox1.Text.Replace(",", ".").Trim & "?"

        Me.Dispose()
    End Sub
    Private Sub CH_info()
        Dim a As String = ""
        Select Case Form4.DomainUpDown3.SelectedItem
            Case "1"
                a = "FC"
            Case "2"
                a = "FL?FR"
            Case "3"
                a = "FL?FR?FC"
            Case "4"
                a = "FL?FR?FC?BC"
            Case "5"
                a = "FL?FR?FC?BL?BR"
            Case "6", "8 to 6"
                a = "FL?FR?FC?LFE?BL?BR"
            Case "7"
                a = "FL?FR?FC?BL?BR?SL?SR"
            Case "8"
                a = "FL?FR?FC?LFE?BL?BR?SL?SR"
        End Select

        ' active_ch counts from 1, so channel 1 gets the first position name.
        Label1.Text = "Set for channel " & Ch_remap.active_ch.ToString & " - " & a.Split("?"c)(Ch_remap.active_ch - 1)
        TextBox1.Text = "c1"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Call End_controls()

    End Sub

    Private Sub Replace_ch()
        Dim a As String = TextBox1.Text

        If a.Length = 1 Then
            ' A one-character entry is taken as a bare channel number, so "2" becomes "1".
            a = (Val(a) - 1).ToString
        Else
            For b = 0 To a.Length - 1
                If UCase(a.Substring(b, 1)) = "C" AndAlso b + 1 < a.Length AndAlso Char.IsDigit(a(b + 1)) Then
                    ' Shifts the single digit after each C down by one, so "0.4*c1+0.6*c2" becomes
                    ' "0.4*c0+0.6*c1". A C with no digit after it, as in "FC", stays.
                    a = a.Substring(0, b) & "c" & (Val(a.Substring(b + 1, 1)) - 1).ToString & a.Substring(b + 2)
                End If
            Next
        End If

        TextBox1.Text = a

    End Sub

End Class
End Namespace
