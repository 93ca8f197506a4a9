' Collects one output channel's mix formula for a channel remap. On load it names the active
' channel from the layout chosen in Form4.DomainUpDown3. Button1 turns one-based channel numbers
' into zero-based ones and appends the formula to Ch_remap.customs, then disposes the dialog.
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

        ' Empty input shows an error and keeps the dialog open, so nothing is appended.
        If TextBox1.Text = "" Then
            msbx_info = "You have entered nothing." & "~Error!~1"
            Call Show_msbx(msbx_cf)
            Exit Sub
        End If

        Call Replace_ch()

        ' Commas become dots, and each formula ends with "?", so customs gathers one entry per
        ' confirmed channel.
        Ch_remap.customs &= TextBox1.Text.Replace(",", ".").Trim & "?"

        Me.Dispose()
    End Sub
    Private Sub CH_info()
        Dim ch_names As String = ""
        Select Case Form4.DomainUpDown3.SelectedItem
            Case "1"
                ch_names = "FC"
            Case "2"
                ch_names = "FL?FR"
            Case "3"
                ch_names = "FL?FR?FC"
            Case "4"
                ch_names = "FL?FR?FC?BC"
            Case "5"
                ch_names = "FL?FR?FC?BL?BR"
            Case "6", "8 to 6"
                ch_names = "FL?FR?FC?LFE?BL?BR"
            Case "7"
                ch_names = "FL?FR?FC?BL?BR?SL?SR"
            Case "8"
                ch_names = "FL?FR?FC?LFE?BL?BR?SL?SR"
        End Select

        ' active_ch counts from one; with layout "5" and active_ch 3 this picks index 2, giving
        ' "Set for channel 3 - FC".
        Label1.Text = "Set for channel " & Ch_remap.active_ch.ToString & " - " & ch_names.Split("?"c)(Ch_remap.active_ch - 1)
        TextBox1.Text = "c1"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Call End_controls()

    End Sub

    Private Sub Replace_ch()
        Dim formula As String = TextBox1.Text

        ' A single character is treated as a bare number, so "3" becomes "2".
        If formula.Length = 1 Then
            formula = (Val(formula) - 1).ToString
        Else
            For i = 0 To formula.Length - 1
                If UCase(formula.Substring(i, 1)) = "C" AndAlso i + 1 < formula.Length AndAlso Char.IsDigit(formula(i + 1)) Then
                    ' Shifts the single digit after each C down by one, so "0.4*c1+0.6*c2" becomes
                    ' "0.4*c0+0.6*c1". A C with no digit after it, as in "FC", stays.
                    formula = formula.Substring(0, i) & "c" & (Val(formula.Substring(i + 1, 1)) - 1).ToString & formula.Substring(i + 2)
                End If
            Next
        End If

        TextBox1.Text = formula

    End Sub

End Class
End Namespace
