' Lets the user pick the subtitle to burn in, either an embedded stream of the source listed in
' S_streams or an external file chosen by dialog or dropped on the form, and hands the choice to
' Form6. Start_controls fills the stream list and picks the mode, Embedded_check and
' New_input_file sort the choice into text or picture based, and the Lb_ helpers show only the
' controls that apply. Both record the choice in Form6.hard_ST_info as question-mark-separated
' fields: source letter (S or E), stream index, T or B, then Y or N. OK adds margin, font size and
' the NumericUpDown4 value, Cancel replaces the info with "C", and both dispose the form.
Imports System.Runtime.InteropServices

Namespace clever_FFmpeg_GUI
Public Class Sel_sub_s
    Dim hard_st_codec As String = ""         'For codec select
    Dim new_if As String = ""                'New external input file
    ''' <summary>
    ''' Characters per line used by L4_define; evaluated once when the form object is created, so
    ''' resizing the form later does not change it.
    ''' </summary>
    Dim max_w As Integer = Int(Me.Width / 281 * 266 / 7.5)
    ''' <summary>
    ''' 1 while the external-file option is selected; DragEnter accepts a file drop only then.
    ''' </summary>
    Dim D_and_D As Integer = 0
    ''' <summary>
    ''' Numeric value of the lowest listed stream ID, subtracted from the selected ID to get the
    ''' relative index written for text-based streams.
    ''' </summary>
    Dim Fst_subid As Integer = 0             'ID first subtitle stream in input
#Region "Reposition Windows"

    Private Sub Sel_sub_s_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BackColor = bg_color_code
        ' Without a title-bar close button, the form is left through Button3 in OK mode or
        ' Button4, which both dispose it.
        ControlBox = False
        Start_controls()

    End Sub
#End Region

#Region "OK-select file"
    '#########################################################################################################################################
    '                                             "Select File" & "OK" Button Click
    '#########################################################################################################################################
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ' The caption doubles as the button's mode; the radio buttons, Embedded_check and
        ' New_input_file switch it between committing the choice and opening the file dialog.
        Select Case Button3.Text
            Case "OK"                        'Use Embedded Subtitle Stream
                Form6.hard_ST_marginv = NumericUpDown2.Value.ToString
                Form6.hard_ST_fontsize = NumericUpDown3.Value.ToString
                ' Appends a fifth field to the info set earlier, e.g. "S?1?T?Y" becomes
                ' "S?1?T?Y?0" with the default value of 0.
                Form6.hard_ST_info &= "?" & NumericUpDown4.Value.ToString
                Form6.Label36.Show()
                Dispose()
            Case "Select File"               'Select External file
                ' Cleared before the dialog opens so that cancelling it leaves no file selected.
                Form6.hardsubtitle = ""
                Dim dlg_of_sub As OpenFileDialog
                dlg_of_sub = New OpenFileDialog
                dlg_of_sub.Title = "Open Subtitle"
                dlg_of_sub.Multiselect = False 'Only one Subtitle at a time selectable
                dlg_of_sub.InitialDirectory = IO.Path.GetDirectoryName(InputVideo)
                SendKeys.Send("{HOME 10}")      ' In Order to remove the red mark in the dialog
                If dlg_of_sub.ShowDialog = DialogResult.OK Then
                    new_if = dlg_of_sub.FileName
                    New_input_file()
                Else
                    new_if = ""
                    Lb_hide()
                End If
        End Select

    End Sub

    Private Sub New_input_file()
        Label3.Hide()
        Lb_hide()
        GroupBox4.Text = ""
        ' The extension is matched as a substring of the list, so the Select below sorts it:
        ' .srt/.vtt are text with styling controls, .ass/.ssa are text carrying their own styling,
        ' .idx/.sup/.mkv are picture based.
        If ".srt.ass.ssa.idx.sup.vtt.mkv".Contains(IO.Path.GetExtension(new_if).ToLower) Then
            ToolTip1.SetToolTip(NumericUpDown2, "Subtitle margin from bottom in pixel.")
            ' Text margin defaults to 20 from the bottom; the picture case below resets it to 0,
            ' measured from the top.
            NumericUpDown2.Value = 20
            Select Case True
                Case ".srt.vtt".Contains(IO.Path.GetExtension(new_if).ToLower)
                    Form6.hard_ST_info = "E?0?T?Y"
                    Lb_show()
                Case ".ass.ssa".Contains(IO.Path.GetExtension(new_if).ToLower)
                    Form6.hard_ST_info = "E?0?T?N"
                    Lb_hide()
                Case ".idx.sup.mkv".Contains(IO.Path.GetExtension(new_if).ToLower)
                    GroupBox4.Text = "Picture based file"
                    Form6.hard_ST_info = "E?0?B?Y"
                    ToolTip1.SetToolTip(NumericUpDown2, "Bitmap margin from top in pixel.")
                    NumericUpDown2.Value = 0
                    Lb_partial()
            End Select
        Else
            ' Message, title and a trailing code are joined with "~" for Show_msbx.
            msbx_info = "Only srt/ass/ssa/vtt/idx/sup" & vbLf & " subtitles are admitted.~Wrong Subtitle file.~1"
            Show_msbx(msbx_cf)
            Exit Sub
        End If
        ' Only an admitted file becomes the subtitle; a refused one leaves the last one chosen.
        Form6.hardsubtitle = new_if
        ' After an accepted file the button switches to OK, so the next click commits instead of
        ' reopening the dialog.
        Button3.Text = "OK"
        Button3.Show()
        L4_define()   'Subtitle file name
        Label4.Show()

    End Sub
#End Region

#Region "Cancel - Select Box"
    '#########################################################################################################################################
    '                                             "Cancel" Button Click
    '#########################################################################################################################################

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' "C" tells Form6 the selection was cancelled and discards any info built so far.
        Form6.hard_ST_info = "C"
        Dispose()
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            ' Re-reads the current stream so the info and controls match it again after returning
            ' from external mode.
            Embedded_check()
            Lb_embedded()
            Form6.Label36.Hide()
            Button3.Text = "OK"
        Else
            Button3.Text = "Select File"
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        ' Runs in both states so controls of the previous mode are cleared before the new mode
        ' shows its own.
        Lb_hide()
        If RadioButton2.Checked = True Then
            Lb_extern()
            Me.AllowDrop = True
            D_and_D = 1
            Button3.Text = "Select File"
        Else
            Label3.Hide()
            Me.AllowDrop = False
            D_and_D = 0
            Button3.Text = "OK"
        End If
    End Sub

    Private Sub DomainUpDown1_SelectedItemChanged(sender As Object, e As EventArgs) Handles DomainUpDown1.SelectedItemChanged
        Embedded_check()
    End Sub

    Private Sub Embedded_check()
        Label4.Text = ""
        Label6.Text = ""
        'Embedded Stream
        For Each i In source_elements_obj
            ' Only Subtitle entries are compared with the selected ID; the first match supplies
            ' language and codec.
            If i.GetType() = GetType(Subtitle) Then
                If i.Id = DomainUpDown1.SelectedItem Then
                    Dim s_temp As Subtitle = DirectCast(i, Subtitle)
                    Label15.Text = s_temp.Language
                    Label12.Text = s_temp.Codec
                    hard_st_codec = s_temp.Codec
                    Exit For
                End If
            End If
        Next

        ' Example: with S_streams "2,3,4," the list holds 4, 3, 2, Fst_subid is 2, and selecting 3
        ' gives act_sub_id "1".
        Dim act_sub_id As String = (Val(DomainUpDown1.SelectedItem) - Fst_subid).ToString
        ' Label12 stays empty when no stream has matched since Start_controls cleared it, as with
        ' the single empty item added when S_streams is empty.
        If Label12.Text <> "" Then
            ' Codecs outside this list hide Button3, so such a stream cannot be committed with OK.
            If "eia_608,eia_708,subrip,srt,ass,ssa,vtt,webvtt,mov_text,dvd_subtitle,dvb_subtitle,hdmv_pgs_subtitle".Contains(Label12.Text) Then
                Button3.Show()
            Else
                Button3.Hide()
            End If

            If "eia_608,eia_708,subrip,srt,vtt,webvtt,mov_text,ass,ssa".Contains(Label12.Text) Then   'Text based
                GroupBox4.Text = "Text based stream"
                NumericUpDown2.Value = 20
                ToolTip1.SetToolTip(NumericUpDown2, "Subtitle margin from bottom in pixel.")
                ' Select Case True takes the first matching branch, so the broader text list above
                ' is split here into styled and self-formatted streams.
                Select Case True
                    Case "eia_608,eia_708,subrip,srt,vtt,webvtt,mov_text".Contains(Label12.Text)
                        Form6.hard_ST_info = "S?" & act_sub_id & "?T?Y"
                        Lb_show()
                    Case "ass,ssa".Contains(Label12.Text)
                        Form6.hard_ST_info = "S?" & act_sub_id & "?T?N"
                        Lb_hide()
                        Label6.Text = "Formatting is contained in the subtitle stream."
                        Label6.Show()
                End Select
            Else                              'Picture based
                GroupBox4.Text = "Picture based stream"
                NumericUpDown2.Value = 0
                ToolTip1.SetToolTip(NumericUpDown2, "Bitmap margin from top in pixel.")
                NumericUpDown2.Value = 0
                ' Writes the selected ID as listed, not the relative act_sub_id used for text
                ' streams.
                Form6.hard_ST_info = "S?" & DomainUpDown1.SelectedItem & "?B?Y"
                Lb_partial()
            End If
        Else
            Button3.Text = "Select File"  'No Text in DominUP-down indicates external subtitle file
            Button3.Show()
        End If
    End Sub

#End Region

#Region " Drag and Drop Subtitle-file"
    '#########################################################################################################################################
    '                                         Drag and Drop Subtitle-file 
    '#########################################################################################################################################

    Private Sub ThisForm_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' Leaving the effect at None keeps the form from receiving DragDrop for that drag.
        Select Case D_and_D                     'D_and_S =1 => Files csn be dropped
            Case 0                                  'No D and D
                If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                    e.Effect = DragDropEffects.None
                End If
            Case 1
                If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                    e.Effect = DragDropEffects.All
                End If
        End Select
    End Sub

    Private Sub ThisForm_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim MyFiles() As String
            MyFiles = e.Data.GetData(DataFormats.FileDrop)
            ' Only warns; all files are still processed below.
            If MyFiles.Count > 1 Then
                msbx_info = "You have selected " & MyFiles.Count & " Files." & vbLf & "Only the last one is used.~Too many files selected!~1"
                Show_msbx(msbx_cf)
            End If
            ' Every dropped file goes through New_input_file in order, so the last accepted one
            ' stays in Form6.hardsubtitle.
            For i = 0 To MyFiles.Count - 1
                new_if = MyFiles(i)
                New_input_file()
            Next
        End If
    End Sub

#End Region

#Region "File name within 3 lines"
    '#########################################################################################################################################
    '                 File name within 3 lines
    '#########################################################################################################################################
    Private Sub L4_define()       'Filename within 3 lines
        Label6.Hide()
        Dim S2_L4 As String = ""
        Dim fil_nm As String = IO.Path.GetFileName(new_if)
        ' The loop variable is advanced by hand below, so each pass cuts one max_w-wide slice.
        ' Example with max_w 10 and a 23-character name: slices 0–9 and 10–19 end in a line feed,
        ' then i 20 takes the last 3 characters and i jumps past the limit.
        For i = 0 To fil_nm.Length
            If i + max_w <= fil_nm.Length Then
                S2_L4 &= fil_nm.Substring(i, max_w) & vbLf
            Else
                S2_L4 &= fil_nm.Substring(i)
            End If
            ' Together with Next's own step of 1 this moves i forward by max_w.
            i = i + max_w - 1
        Next
        If ".ass.ssa".Contains(IO.Path.GetExtension(new_if).ToLower) Then
            Label6.Text = "Formatting is contained in the subtitle file."
            Label6.Show()
        End If
        Label4.Text = S2_L4
    End Sub

#End Region

#Region " Subtitle Settings "
    '#########################################################################################################################################
    '                             Subtitle Settings 
    '#########################################################################################################################################

    Private Sub Start_controls()
        Dim item_count As Integer
        NumericUpDown2.Minimum = 0
        ' Upper bound for the margin comes from Form6.TextBox6, or from TextBox11 when pad_top is
        ' positive.
        NumericUpDown2.Maximum = Int(Form6.TextBox6.Text)
        If Form6.pad_top > 0 Then
            NumericUpDown2.Maximum = Int(Form6.TextBox11.Text)
        End If
        NumericUpDown2.Value = 20
        NumericUpDown2.Hide()
        NumericUpDown3.Value = 18
        NumericUpDown3.Hide()
        NumericUpDown4.Value = 0
        NumericUpDown4.Hide()
        Label1.Hide()
        Label2.Hide()
        Label3.Hide()
        Label4.Hide()
        Label5.Hide()
        Label12.Text = ""
        Label15.Text = ""

        DomainUpDown1.Items.Clear()
        ' Setting Checked to True below fires RadioButton1's handler; the SelectedItem assignment
        ' at the end runs Embedded_check again once the list is filled.
        RadioButton1.Checked = False
        If S_streams.Length > 0 Then      'Source video contains subtitle streams
            RadioButton1.Checked = True
            ' Count - 1 leaves out the element after a final comma; e.g. "2,3,4," gives s_count 3.
            Dim s_count As Integer = S_streams.Split(","c).Count - 1
            ' Added in reverse so the lowest ID ends up last, which is the item selected at the
            ' end and read into Fst_subid.
            For i = s_count - 1 To 0 Step -1
                DomainUpDown1.Items.Add(S_streams.Split(",")(i))
            Next

            Fst_subid = Val(DomainUpDown1.Items(s_count - 1))
            Button3.Text = "OK"
        Else                                               ' S_streams =0 => No embedded subt. stream in source
            ' Splitting an empty S_streams yields one empty item, so the list is never empty and
            ' the final selection has something to pick.
            DomainUpDown1.Items.Add(S_streams.Split(",")(0))
            RadioButton1.Hide()
            RadioButton2.Checked = True
            Lb_extern()
            Button3.Text = "Select File"
        End If
        item_count = DomainUpDown1.Items.Count
        ' Assigning SelectedItem fires SelectedItemChanged, which runs Embedded_check for the
        ' initial stream.
        DomainUpDown1.SelectedItem = DomainUpDown1.Items(item_count - 1)

    End Sub
#End Region

#Region "Label-Hide-Show"
    ''' <summary>
    ''' Hides all three numeric inputs and their labels; Lb_partial keeps only the margin input and
    ''' Label1, Lb_show shows everything.
    ''' </summary>
    Private Sub Lb_hide()
        NumericUpDown2.Hide()
        NumericUpDown3.Hide()
        NumericUpDown4.Hide()
        Label1.Hide()
        Label2.Hide()
        Label5.Hide()
    End Sub
    Private Sub Lb_partial()
        NumericUpDown2.Show()
        NumericUpDown3.Hide()
        NumericUpDown4.Hide()
        Label1.Show()
        Label2.Hide()
        Label5.Hide()
    End Sub
    Private Sub Lb_show()
        NumericUpDown2.Show()
        NumericUpDown3.Show()
        NumericUpDown4.Show()
        Label1.Show()
        Label2.Show()
        Label5.Show()
    End Sub
    ''' <summary>
    ''' External mode hides the stream list and stream info labels and clears the file-name and
    ''' formatting texts.
    ''' </summary>
    Private Sub Lb_extern()
        DomainUpDown1.Hide()
        GroupBox4.Text = ""
        Label3.Show()
        Label4.Text = ""
        Label6.Text = ""
        Label12.Hide()
        Label15.Hide()
    End Sub
    Private Sub Lb_embedded()
        DomainUpDown1.Show()
        Label12.Show()
        Label15.Show()
    End Sub
#End Region

End Class
End Namespace
