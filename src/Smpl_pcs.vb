' Builds the FFmpeg sample option from a start time (TextBox1) and a length (TextBox2) in seconds.
' Both values are checked against dursecms, the file duration in milliseconds. On close, a zero
' length shows a message and the form stays open.
Namespace clever_FFmpeg_GUI
Public Class Smpl_pcs
    Private stopper As Integer = 0
    Private Sub Smpl_pcs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = bg_color_code
        Me.ControlBox = False
        Call Start_controls()

    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Call End_controls()
        ' End_controls sets stopper to 1 on a zero length; resetting it here keeps the form open
        ' for another try.
        If stopper = 1 Then
            stopper = 0
        Else
            Me.Dispose()
        End If
    End Sub
    Private Sub Start_controls()
        ' A 300000 ms file gets start 60 and length 60; a 90000 ms file gets start 0 and length
        ' 90.
        If dursecms / 1000 > 120 Then
            Me.TextBox1.Text = "60"
            Me.TextBox2.Text = "60"
        Else
            Me.TextBox1.Text = "0"
            Me.TextBox2.Text = CStr(dursecms / 1000)
        End If
    End Sub
    Private Sub End_controls()
        If Val(Me.TextBox2.Text) = 0 Then
            msbx_info = "You must insert a sample length in seconds." + "~" + "No value!" + "~1"
            Call Show_msbx(msbx_cf)
            stopper = 1
        Else
            ' A start of 60 and a length of 30 give " -ss 60 -t 30 ".
            sample = " -ss " + Me.TextBox1.Text + " -t " + TextBox2.Text + " "
            Form6.sample_dur = CInt(Val(Me.TextBox2.Text))
        End If
    End Sub
    Private Sub TextBox1_Textleave(sender As Object, e As EventArgs) Handles TextBox1.Leave
        Dim tbox1Na As Double = Int(Val(Me.TextBox1.Text))
        Dim tbox2Na As Double = Int(Val(Me.TextBox2.Text))
        Dim filelenNa As Double = Int(Val(dursecms / 1000))
        ' On a 100 s file, start 120 becomes start 100 with length 0; start 80 with length 30 cuts
        ' the length to 20.
        If tbox1Na >= filelenNa Then
            Me.TextBox1.Text = filelenNa.ToString
            Me.TextBox2.Text = "0"
        ElseIf (tbox1Na + tbox2Na) > filelenNa Then
            tbox1Na = Int(Val(Me.TextBox1.Text))
            Me.TextBox2.Text = (filelenNa - tbox1Na).ToString
        End If
        Me.TextBox1.Select(Me.TextBox1.Text.Length, 0)
    End Sub
    Private Sub TextBox2_TextLeave(sender As Object, e As EventArgs) Handles TextBox2.Leave
        Dim tbox1Nb As Double = Int(Val(Me.TextBox1.Text))
        Dim tbox2Nb As Double = Int(Val(Me.TextBox2.Text))
        Dim filelenNb As Double = Int(Val(dursecms / 1000))
        ' On a 100 s file, length 150 becomes start 0 with length 100; start 80 with length 30
        ' moves the start to 70.
        If tbox2Nb >= filelenNb Then
            Me.TextBox1.Text = "0"
            Me.TextBox2.Text = filelenNb.ToString
        ElseIf (tbox1Nb + tbox2Nb) > filelenNb Then
            tbox2Nb = Int(Val(Me.TextBox2.Text))
            Me.TextBox1.Text = (filelenNb - tbox2Nb).ToString
        End If
        Me.TextBox1.Select(Me.TextBox1.Text.Length, 0)
    End Sub
End Class
End Namespace
