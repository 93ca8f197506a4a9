' Collects a mix expression for one output channel of a channel remap, labelled from the layout
' chosen in Form4. On Apply, user channel numbers are made zero-based and the text is appended to
' Ch_remap.customs with a closing "?".
Namespace clever_FFmpeg_GUI
Public Class Form42
    Dim ch_map_standard As String = "01234567"

    Private Sub Form42_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '####   LOAD  ####
        Me.BackColor = bg_color_code
        Me.ControlBox = False
        ' Show_msbx in End_controls is given msbx_cf, so this form must be set here first.
        msbx_cf = Me
        Start_controls()
    End Sub

    Private Sub Start_controls()
        '### staring controls ###
        CH_info()
    End Sub

    Private Sub End_controls()
        '##########################################
        '################ APPLY and EXIT ##########
        '###########################################
        If TextBox1.Text = "" Then
            msbx_info = "You have entered nothing.~Error!~1"
            Show_msbx(msbx_cf)
            Exit Sub
        End If
        Replace_ch()
        ' Commas become dots for decimals; each entry ends with "?", so entries pile up in the
        ' order channels are set.
        Ch_remap.customs &= TextBox1.Text.Replace(",", ".").Trim & "?"
        Me.Dispose()
    End Sub

    Private Sub CH_info()
        Dim ch_comp As String = ""
        Select Case Form4.DomainUpDown3.SelectedItem
            Case "5.0"
                ch_comp = "FL?FR?FC?SL/BL?SR/BR"
            Case "5.1"
                ch_comp = "FL?FR?FC?LFE?SL/BL?SR/BR"
            Case "7.1"
                ch_comp = "FL?FR?FC?LFE?BL?BR?SL?SR"
        End Select

        ' active_ch counts from 1; with "5.1" and active_ch 4 the label ends in "LFE".
        Label1.Text = "Set for channel " + Ch_remap.active_ch.ToString + " - " + ch_comp.Split("?")(Ch_remap.active_ch - 1)
        TextBox1.Text = "c1"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        End_controls()
    End Sub

    Private Sub Replace_ch()
        Dim result As String = TextBox1.Text
        ' A lone "3" becomes "2"; a lone non-digit gives "-1", since Val returns 0.
        If result.Length = 1 Then
            result = (Val(result) - 1).ToString
        Else
            For i = 0 To result.Length - 1
                If UCase(result.Substring(i, 1)) = "C" AndAlso i + 1 < result.Length AndAlso Char.IsDigit(result(i + 1)) Then
                    ' Only the one character after each c is read and lowered by one, so
                    ' "0.4*c1+0.6*c2" becomes "0.4*c0+0.6*c1"; for digits 1-9 the length is
                    ' unchanged. A c with no digit after it, as in "FC", stays.
                    result = result.Substring(0, i) & "c" & (Val(result.Substring(i + 1, 1)) - 1).ToString & result.Substring(i + 2)
                End If
            Next
        End If

        TextBox1.Text = result
    End Sub
End Class
End Namespace
