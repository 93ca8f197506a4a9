' Lets the user pick a stereo downmix for 6- or 8-channel audio and writes the choice back into
' Form4. On load, the option matching Form4.Label17 is checked, which fires its CheckedChanged
' handler. Each handler stores a channel formula and an extra volume in dB, then calls Vol_add.
' Vol_add swaps the previous option's extra volume for the new one in Form4.volume and rebuilds
' the Form4.Label13 summary. Closing through Button3 copies the chosen name into Label17 and
' resizes Form4's group box before the form is disposed.
Namespace clever_FFmpeg_GUI
Public Class Downmix
    ''' <summary>
    ''' Name of the selected option; End_action copies it to Form4.Label17, and Start_button reads
    ''' it back from there on the next open.
    ''' </summary>
    Dim downmix_type As String = ""
    ''' <summary>
    ''' Extra volume in dB that the current option adds. An empty string counts as zero in Val.
    ''' </summary>
    Dim Flt_vol0 As String = ""
    Private Sub Downmix_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BackColor = bg_color_code
        ControlBox = False
        ' Checking a radio button here runs its handler, so Form4.volume is recomputed on open.
        ' Because Form4.Flt_vol already holds that option's extra volume, the net change is zero.
        Start_action()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        End_action()
        Dispose()
    End Sub

    Private Sub Start_action()
        Start_button()
        Define_tooltips()
    End Sub

    Private Sub End_action()
        ' An empty string means no volume change, so a zero value is normalised to empty.
        If Val(Form4.volume) = 0 Then Form4.volume = ""
        Form4.Label17.Text = downmix_type
        Select Case Form4.Label17.Text
            Case "No downmix"
                ' Scales a base size of 159x91 by msbx_cf's size relative to 868x621. For example,
                ' a 1736-pixel-wide msbx_cf gives a width of 318.
                Form4.GroupBox3.Size = New Size(Int(159 * (msbx_cf.Width / 868)), Int(91 * (msbx_cf.Height / 621)))
                Form4.Button13.Show()
            ' This branch also runs when downmix_type is still empty because no option was
            ' checked.
            Case Else
                Form4.Gb3_size_restore()
                Form4.channels_remapped = 0
                Form4.Label21.Hide()
        End Select
    End Sub

    Private Sub RadioButton1_CheckedChanged_1(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            downmix_type = "Simple"
            Form4.downmix_formula = "Simple"
            Flt_vol0 = ""
            Vol_add(Flt_vol0)
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            ' Only 6 and 8 channels are handled. For any other count, downmix_formula and Flt_vol0
            ' keep their previous values, and those values reach Vol_add.
            Select Case audio_channels
                Case 6
                    ' Outputs are separated by "|". c0 and c1 are the left and right outputs, each
                    ' a weighted sum of input channels. The 8-channel form adds c6 and c7 to the
                    ' matching sides.
                    Form4.downmix_formula = ("c0<c2+0.30*c0+0.30*c4" & "|" & "c1<c2+0.30*c1+0.30*c5")
                    Flt_vol0 = "1.0"
                Case 8
                    Form4.downmix_formula = ("c0<c2+0.30*c0+0.30*c4+0.30*c6" & "|" & "c1<c2+0.30*c1+0.30*c5+0.30*c7")
                    Flt_vol0 = "1.0"
            End Select
            downmix_type = ("Alan Brook's formula")
            Vol_add(Flt_vol0)
        End If
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            Select Case audio_channels
                Case 6
                    ' The same weights appear in RadioButton3's tooltip, with channel names in
                    ' place of indices.
                    Form4.downmix_formula = ("c0<" & "0.374107*c2+0.529067*c0+0.458186*c4+0.264534*c5+0.374107*c3" & "|" &
                                            "c1<" & "0.374107*c2+0.529067*c1+0.458186*c5+0.264534*c4+0.374107*c3")
                    Flt_vol0 = "4.0"
                Case 8
        Form4.downmix_formula = ("c0<" & "0.374107*c2+0.529067*c0+0.458186*c4+0.458186*c6+0.264534*c5+0.264534*c7+0.374107*c3" & "|" &
                                            "c1<" & "0.374107*c2+0.529067*c1+0.458186*c5+0.458186*c7+0.264534*c4+0.264534*c6+0.374107*c3")
                    Flt_vol0 = "4.0"
            End Select
            downmix_type = "RFC 7845 Section 5.1.1.5"
            Vol_add(Flt_vol0)
        End If
    End Sub

    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked = True Then
            Select Case audio_channels
                Case 6
                Form4.downmix_formula = ("c0<" & "0.5*c2+0.707*c0+0.707*c4+0.5*c3" & "|" & "c1<" & "0.5*c2+0.707*c1+0.707*c5+0.5*c3")
                    Flt_vol0 = "3.0"
                Case 8
                Form4.downmix_formula = ("c0<" & "0.5*c2+0.707*c0+0.707*c4+0.707*c6+0.5*c3" & "|" & "c1<" & "0.5*c2+0.707*c1+0.707*c5+0.707*c7+0.5*c3")
                    Flt_vol0 = "3.0"
            End Select
            downmix_type = "Sam_204's formula"
            Vol_add(Flt_vol0)
        End If
    End Sub

    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked = True Then
            Select Case audio_channels
                Case 6
                    Form4.downmix_formula = ("c0<c0+0.707*c2+0.4*c4" & "|" & "c1<c1+0.707*c2+0.4*c5")
                    Flt_vol0 = "2.0"
                Case 8
                    Form4.downmix_formula = ("c0<c0+0.707*c2+0.4*c4+0.4*c6" & "|" & "c1<c1+0.707*c2+0.4*c5+0.4*c7")
                    Flt_vol0 = "2.0"
            End Select
            downmix_type = "ATSC modified"
            Vol_add(Flt_vol0)
        End If
    End Sub

    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged
        If RadioButton6.Checked = True Then
            downmix_type = "No downmix"
            Form4.downmix_formula = "No downmix"
            Flt_vol0 = ""
            Vol_add(Flt_vol0)
        End If
    End Sub

    ''' <summary>
    ''' Resets summary entries 1 to 5 and leaves entry 0, the volume line, unchanged.
    ''' </summary>
    Private Sub Clear_summary_lines()
        Dim q As Integer = 1
        Do
            Form4.summary_lines(q) = ""
            q += 1
        Loop Until q > 5
    End Sub

    Private Sub Define_tooltips()
    ' The tooltips repeat each formula with labels in place of indices: c2 is FC, c3 is LFE, c4
    ' and c5 are the left and right surrounds. With 8 channels, c6 and c7 are the back pair.
    Select Case audio_channels
            Case 6
                ToolTip1.SetToolTip(RadioButton2, "FL<FC+0.30*FL+0.30*SL/BL" & vbLf &
                                    "FR<FC+0.30*FR+0.30*SR/BR")
                ToolTip1.SetToolTip(RadioButton3, "FL<0.374107*FC+0.529067*FL+0.458186*SL/BL+0.264534*SR/BR+0.374107*LFE" & vbLf &
                                    "FR<0.374107*FC+0.529067*FR+0.458186*SR/BR+0.264534*SL/BL+0.374107*LFE")
                ToolTip1.SetToolTip(RadioButton4, "FL<0.5*FC+0.707*FL+0.707*BL+0.5*LFE" & vbLf &
                                    "FR<0.5*FC+0.707*FR+0.707*BR+0.5*LFE")
                ToolTip1.SetToolTip(RadioButton5, "FL<1.0*FL+0.707*FC+0.4*BL" & vbLf &
                                    "FR<1.0*FR+0.707*FC+0.4*BR")

            Case 8
                ToolTip1.SetToolTip(RadioButton2, ("FL<FC+0.30*FL+0.30*SL+0.30*BL" & vbLf &
                                    "FR<FC+0.30*FR+0.30*SR+0.30*BR"))
                ToolTip1.SetToolTip(RadioButton3, ("FL<0.374107*FC+0.529067*FL+0.458186*SL+0.458186*BL+0.264534*SR+0.264534*BR+0.374107*LFE" & vbLf &
                                    "FR<0.374107*FC+0.529067*FR+0.458186*SR+0.458186*BR+0.264534*SL+0.264534*BL+0.374107*LFE"))
                ToolTip1.SetToolTip(RadioButton4, ("FL<0.5*FC+0.707*FL+0.707*SL+0.707*BL+0.5*LFE" & vbLf &
                                    "FR<0.5*FC+0.707*FR+0.707*SR+0.707*BR+0.5*LFE"))
                ToolTip1.SetToolTip(RadioButton5, ("FL<1.0*FL+0.707*FC+0.4*SL+0.4*BL" & vbLf &
                                    "FR<1.0*FR+0.707*FC+0.4*SR+0.4*BR"))
        End Select
    End Sub

    Private Sub Start_button()
        ' Restores the selection from the text End_action saved. Text that matches no case leaves
        ' every option unchecked.
        Select Case Form4.Label17.Text
            Case "Simple"
                RadioButton1.Checked = True
            Case "Alan Brook's formula"
                RadioButton2.Checked = True
            Case "RFC 7845 Section 5.1.1.5"
                RadioButton3.Checked = True
            Case "Sam_204's formula"
                RadioButton4.Checked = True
            Case "ATSC modified"
                RadioButton5.Checked = True
            Case "No downmix"
                RadioButton6.Checked = True
        End Select
        ' Runs after the handler fired by the check above, so the extra-volume label stays hidden
        ' on open.
        Label1.Hide()
    End Sub

    ''' <summary>
    ''' Rebuilds Label13 from summary entries 0 to 5, one line each, skipping empty entries.
    ''' </summary>
    Private Sub Lb13_disp_check()
        Form4.Label13.Text = ""
        Dim summary_index As Integer = 0
        Do
            If Not Form4.summary_lines(summary_index).Length = 0 Then
                With Form4.Label13
                    .Text &= Form4.summary_lines(summary_index) & vbCrLf
                End With
            End If
            summary_index += 1
        Loop Until summary_index > 5
    End Sub

    ''' <summary>
    ''' Also public, so Form4 can call it. The value is only read, even though it is passed ByRef.
    ''' </summary>
    Public Sub Vol_add(ByRef flt_vol0 As String)
        With Label1
            ' Shows the extra-volume note only for a positive value. "" and "0" hide it.
            Select Case Val(flt_vol0)
                Case Is > 0
                    .Text = "Extra Volume " & flt_vol0 & " dB"
                    .Show()
                Case Else
                    .Hide()
            End Select
        End With

        ' Removes the previous extra volume and adds the new one. For example, volume "5" with
        ' Flt_vol "3" and a new 2.0 gives 2+5-3=4. The comma is replaced because ToString can use
        ' a comma as the decimal separator, and Val only reads a dot.
        Dim new_vol As String = Math.Round(Val(flt_vol0) + Val(Form4.volume) - Val(Form4.Flt_vol), 2).ToString.Replace(",", ".")

        ' Must be recorded after new_vol is computed, so the next call subtracts this option's
        ' amount.
        Form4.Flt_vol = flt_vol0

        Select Case Val(new_vol)
            ' A net change of zero clears both the volume and its summary line instead of showing
            ' "Volume 0".
            Case 0
                Form4.volume = ""
                Form4.summary_lines(0) = ""
                Lb13_disp_check()
            Case Else
                Form4.volume = new_vol
                Form4.summary_lines(0) = "Volume " & new_vol & " db"
                Lb13_disp_check()
        End Select
    End Sub
End Class
End Namespace
