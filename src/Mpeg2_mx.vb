' Lets the user choose one of thirteen named MPEG-2 quantization matrix presets from a spin box
' and publishes the matching FFmpeg arguments as strings. Loading the form styles it and
' preselects an entry. That preselection raises the same selection-changed event the user
' triggers, so Mpeg2_matrices is the single path that fills the description label and both Form6
' fields. Closing the form leaves the last written strings in Form6, because nothing here restores
' earlier values.
Namespace clever_FFmpeg_GUI
''' <summary>
''' Preset picker for the MPEG-2 quantization matrices. It has no return value: every change of
''' selection writes the two matrix arguments straight into Form6.intra_mx and Form6.inter_mx.
''' </summary>
Public Class Mpeg2_mx

    ''' <summary>
    ''' Hiding the control box removes the title-bar close button, so Button3 is the only on-form
    ''' way to close the form. Start_controls then applies the initial preset.
    ''' </summary>
    Private Sub Mpeg2_mx_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = bg_color_code
        Me.ControlBox = False
        Start_controls()
    End Sub

    ''' <summary>
    ''' Disposing closes the form without undoing anything. The Form6 fields already hold the
    ''' arguments of the last shown preset, so there is no cancel path here.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' When this text matches an entry of the spin box, setting SelectedItem fires
    ''' SelectedItemChanged, which runs Mpeg2_matrices. Opening the form therefore writes this
    ''' preset into Form6 even if the user changes nothing.
    ''' </summary>
    Private Sub Start_controls()
        DomainUpDown1.SelectedItem = "FOX New Matrix"
    End Sub

    ''' <summary>
    ''' Each string starts with a space so it can be joined straight after preceding text without a
    ''' separator. Each one carries 64 comma-separated values, an 8x8 matrix read row by row, as
    ''' FFmpeg's -intra_matrix and -inter_matrix options take. A selection that matches no Case
    ''' leaves the label and both Form6 fields with their previous values.
    ''' </summary>
    Private Sub Mpeg2_matrices()
        ' SelectedItem is an Object compared against string literals, so a preset applies only
        ' while the item's text equals its Case literal. If an entry is renamed in the spin box
        ' but not here, that preset silently stops applying.
        Select Case DomainUpDown1.SelectedItem
            Case "MPEG default"
                Label1.Text = "Default matrix for any bitrate"
                Form6.intra_mx = " -intra_matrix 8,16,19,22,26,27,29,34,16,16,22,24,27,29,34,37,19,22,26,27,29,34,34,38,22,22,26,27,29,34,37,40,22,26,27,29,32,35,40,48,26,27,29,32,35,40,48,58,26,27,29,34,38,46,56,69,27,29,35,38,46,56,69,83"
                Form6.inter_mx = " -inter_matrix 16,17,18,19,20,21,22,23,17,18,19,20,21,22,23,24,18,19,20,21,22,23,24,25,19,20,21,22,23,24,26,27,20,21,22,23,25,26,27,28,21,22,23,24,26,27,28,30,22,23,24,26,27,28,30,31,23,24,25,27,28,30,31,33"
            ' The intra values equal those of the MPEG default preset, with 08 instead of 8 as the
            ' only difference. What sets this preset apart is a flat inter matrix of 64 sixteens,
            ' which gives every inter coefficient the same weight.
            Case "MPEG FFmpeg"
                Label1.Text = "For any bitrate, the default " & vbCrLf & "matrix of FFMPEG, there are " + vbCrLf + "matrices better than this"
                Form6.intra_mx = " -intra_matrix 08,16,19,22,26,27,29,34,16,16,22,24,27,29,34,37,19,22,26,27,29,34,34,38,22,22,26,27,29,34,37,40,22,26,27,29,32,35,40,48,26,27,29,32,35,40,48,58,26,27,29,34,38,46,56,69,27,29,35,38,46,56,69,83"
                Form6.inter_mx = " -inter_matrix 16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16"
            ' The intra and inter strings carry identical values here. They rise from 8 in the
            ' top-left to 16 in the bottom-right.
            Case "FOX New Matrix"
                Label1.Text = "FOX New Matrix, " + vbCrLf + "Rowan's suggestion, " + vbCrLf + "for bitrate>=3000k)"
                Form6.intra_mx = " -intra_matrix 08,08,09,09,10,10,11,11,08,09,09,10,10,11,11,12,09,09,10,10,11,11,12,12,09,10,10,11,11,12,13,13,10,10,11,11,12,13,13,14,10,11,11,12,13,13,14,15,11,11,12,13,13,14,15,15,11,12,12,13,14,15,15,16"
                Form6.inter_mx = " -inter_matrix 08,08,09,09,10,10,11,11,08,09,09,10,10,11,11,12,09,09,10,10,11,11,12,12,09,10,10,11,11,12,13,13,10,10,11,11,12,13,13,14,10,11,11,12,13,13,14,15,11,11,12,13,13,14,15,15,11,12,12,13,14,15,15,16"
            Case "FOX Home Entertainment"
                Label1.Text = "FOX Home Entertainment matrix"
                Form6.intra_mx = " -intra_matrix 08,08,09,11,13,13,14,17,08,08,11,12,13,14,17,18,09,11,13,13,14,17,17,16,11,11,13,13,13,17,18,20,11,13,13,13,16,17,20,24,13,13,13,16,17,20,24,29,13,12,13,17,19,23,28,34,12,13,17,19,23,28,34,41"
                Form6.inter_mx = " -inter_matrix 08,08,08,09,09,09,09,10,08,08,09,09,09,09,10,10,08,09,09,09,09,10,10,10,09,09,09,09,10,10,10,10,09,09,09,10,10,10,10,11,09,09,10,10,10,10,11,11,09,10,10,10,10,11,11,11,10,10,10,10,11,11,11,11"
            ' FOX1, FOX2 and FOX3 share one intra matrix and differ only in inter. FOX1 reuses the
            ' Home Entertainment inter values, FOX2 the New Matrix values, and FOX3 the flat 16s
            ' of the MPEG FFmpeg preset. Editing one copy does not update the others.
            Case "FOX1"
                Label1.Text = "FOX 1"
                Form6.intra_mx = " -intra_matrix 08,08,09,11,13,13,14,17,08,08,11,12,13,14,17,18,09,11,13,13,14,17,17,19,11,11,13,13,14,17,18,20,11,13,13,14,16,17,20,24,13,13,14,16,17,20,24,29,13,13,14,17,19,23,28,34,13,14,17,19,23,28,34,41"
                Form6.inter_mx = " -inter_matrix 08,08,08,09,09,09,09,10,08,08,09,09,09,09,10,10,08,09,09,09,09,10,10,10,09,09,09,09,10,10,10,10,09,09,09,10,10,10,10,11,09,09,10,10,10,10,11,11,09,10,10,10,10,11,11,11,10,10,10,10,11,11,11,11"
            Case "FOX2"
                Label1.Text = "FOX 2"
                Form6.intra_mx = " -intra_matrix 08,08,09,11,13,13,14,17,08,08,11,12,13,14,17,18,09,11,13,13,14,17,17,19,11,11,13,13,14,17,18,20,11,13,13,14,16,17,20,24,13,13,14,16,17,20,24,29,13,13,14,17,19,23,28,34,13,14,17,19,23,28,34,41"
                Form6.inter_mx = " -inter_matrix 08,08,09,09,10,10,11,11,08,09,09,10,10,11,11,12,09,09,10,10,11,11,12,12,09,10,10,11,11,12,13,13,10,10,11,11,12,13,13,14,10,11,11,12,13,13,14,15,11,11,12,13,13,14,15,15,11,12,12,13,14,15,15,16"
            Case "FOX3"
                Label1.Text = "FOX 3"
                Form6.intra_mx = " -intra_matrix 08,08,09,11,13,13,14,17,08,08,11,12,13,14,17,18,09,11,13,13,14,17,17,19,11,11,13,13,14,17,18,20,11,13,13,14,16,17,20,24,13,13,14,16,17,20,24,29,13,13,14,17,19,23,28,34,13,14,17,19,23,28,34,41"
                Form6.inter_mx = " -inter_matrix 16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16,16"
            Case "SixOfNine-HVS"
                Label1.Text = "Kestrel's SixOfNine-HVS " + vbCrLf + "(HVS:Human Visual System, " + vbCrLf + "for bitrate>=3000k)"
                Form6.intra_mx = " -intra_matrix 08,11,12,12,13,15,16,17,11,11,12,12,14,15,16,17,12,12,13,14,15,16,17,18,12,12,14,16,17,18,19,19,13,14,15,17,19,20,20,20,15,15,16,18,20,21,22,22,16,16,17,19,21,22,23,24,17,17,18,19,20,22,24,24"
                Form6.inter_mx = " -inter_matrix 12,11,12,12,13,14,15,16,11,11,12,12,13,14,14,16,12,12,12,13,14,15,16,17,12,12,13,15,16,17,18,18,13,13,14,16,18,19,19,20,14,14,15,17,19,20,22,22,15,14,16,18,19,22,23,24,16,16,17,18,20,22,24,24"
            ' Many trailing entries in both matrices are 94, the largest value in this preset. The
            ' bottom-right, high-frequency corner is therefore weighted most heavily.
            Case "Tobins favorite"
                Label1.Text = "Tobin's favorite matrix"
                Form6.intra_mx = " -intra_matrix 08,08,08,09,11,13,14,17,08,08,09,11,13,13,14,17,08,08,11,12,13,14,17,94,09,11,13,13,14,17,17,94,11,11,13,13,14,17,94,94,13,13,14,16,17,20,94,94,13,13,14,17,94,94,94,94,13,14,17,94,94,94,94,94"
                Form6.inter_mx = " -inter_matrix 12,12,13,14,15,16,22,26,12,13,14,15,16,22,26,32,13,14,15,16,22,26,32,41,14,15,16,22,26,32,41,53,15,16,22,26,32,41,53,94,16,22,26,32,41,53,70,94,22,26,32,41,53,70,94,94,26,32,41,53,94,94,94,94"
            ' Intra and inter differ only in their first value (08 vs 12). Apart from that entry,
            ' each row is the previous row shifted left by one with a larger value at its end.
            ' Every anti-diagonal therefore holds a single value, running from 12 up to 127.
            Case "Tobin2"
                Label1.Text = "Tobin's matrix 2"
                Form6.intra_mx = " -intra_matrix 08,12,13,14,15,16,19,22,12,13,14,15,16,19,22,26,13,14,15,16,19,22,26,32,14,15,16,19,22,26,32,41,15,16,19,22,26,32,41,53,16,19,22,26,32,41,53,70,19,22,26,32,41,53,70,94,22,26,32,41,53,70,94,127"
                Form6.inter_mx = " -inter_matrix 12,12,13,14,15,16,19,22,12,13,14,15,16,19,22,26,13,14,15,16,19,22,26,32,14,15,16,19,22,26,32,41,15,16,19,22,26,32,41,53,16,19,22,26,32,41,53,70,19,22,26,32,41,53,70,94,22,26,32,41,53,70,94,127"
            Case "Tobin3"
                Label1.Text = "Tobin's matrix 3," + vbCrLf + "for cases when the movie " + vbCrLf + "doesn't compress well at all"
                Form6.intra_mx = " -intra_matrix 08,10,10,12,13,15,16,20,10,10,12,15,17,19,20,20,10,12,15,17,19,20,20,23,12,15,17,19,20,20,25,25,13,17,19,20,23,25,25,27,15,19,20,23,25,27,27,30,16,20,20,25,25,27,30,35,20,20,23,25,27,30,35,45"
                Form6.inter_mx = " -inter_matrix 12,14,17,18,19,20,24,28,14,16,17,18,19,23,27,32,17,17,18,19,20,27,30,37,18,18,19,20,27,30,35,37,19,19,20,27,30,35,37,40,20,23,27,30,35,37,40,44,24,27,30,35,37,40,40,44,28,32,37,37,40,44,44,48"
            ' The inter matrix ends in 129, the highest value among these presets. Both matrices
            ' grow sharply toward the bottom-right, with intra going from 8 to 115.
            Case "HVS Best"
                Label1.Text = "HVS Best (for low bitrate)"
                Form6.intra_mx = " -intra_matrix 08,16,16,16,17,18,21,24,16,16,16,16,17,19,22,25,16,16,17,18,20,22,25,29,16,16,18,21,24,27,31,36,17,17,20,24,30,35,41,47,18,19,22,27,35,44,54,65,21,22,25,31,41,54,70,88,24,25,29,36,47,65,88,115"
                Form6.inter_mx = " -inter_matrix 18,18,18,18,19,21,23,27,18,18,18,18,19,21,24,29,18,18,19,20,22,24,28,32,18,18,20,24,27,30,35,40,19,19,22,27,33,39,46,53,21,21,24,30,39,50,61,73,23,24,28,35,46,61,79,98,27,29,32,40,53,73,98,129"
            ' Both matrices rise steadily toward the bottom-right, with intra ending at 94 and
            ' inter at two closing 99s.
            Case "AVAMAT7"
                Label1.Text = "AVAMAT7 (for low bitrate, " + vbCrLf + "also called AUTO-Q2)"
                Form6.intra_mx = " -intra_matrix 08,16,19,22,26,28,32,38,16,16,22,24,28,32,38,44,19,22,26,28,32,38,44,48,22,22,26,32,38,44,48,54,22,26,32,38,44,48,54,64,26,32,38,44,48,54,64,74,32,38,44,48,54,64,74,84,38,44,48,54,64,74,84,94"
                Form6.inter_mx = " -inter_matrix 16,20,24,28,36,42,46,52,20,24,28,36,42,46,52,58,24,28,36,42,46,52,58,62,28,36,42,46,52,58,62,68,36,42,46,52,58,62,68,78,42,46,52,58,62,68,78,88,46,52,58,62,68,78,88,99,52,58,62,68,78,88,99,99"
        End Select
    End Sub

    ''' <summary>
    ''' This is the single entry point for applying a preset. It fires both when the user spins the
    ''' control and when Start_controls sets the initial item on load.
    ''' </summary>
    Private Sub DomainUpDown1_SelectedItemChanged(sender As Object, e As EventArgs) Handles DomainUpDown1.SelectedItemChanged
        Mpeg2_matrices()
    End Sub
End Class
End Namespace
