' Dialog that takes at most one .jpg/.png image and one .ttf font dropped onto the form, and keeps
' their full paths in Form7.attachment_image and Form7.attachment_font. On load, it rebuilds its
' labels and counters from paths already stored in Form7. Button2 clears both. After each drop or
' clear, F7_L19 copies the current selection into Form7.Label19.
Imports System.IO
Imports System.Windows.Forms

Namespace clever_FFmpeg_GUI
Public Class Mux_att
    ''' <summary>
    ''' Used as flags: 0 means the slot is empty, and a second file of the same kind is refused, so
    ''' each only reaches 1.
    ''' </summary>
    Private img_cntr As Integer = 0
    Private font_cntr As Integer = 0

    Private Sub Mux_att_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = bg_color_code
        Me.ControlBox = False
        Call Start_controls()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call End_controls()
        Me.Dispose()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Resetting the counters is what allows new drops, and the labels go back to their bare
        ' captions without the file name.
        Form7.attachment_image = ""
        img_cntr = 0
        Label2.Text = "Image:"
        Form7.attachment_font = ""
        font_cntr = 0
        Label3.Text = "Font:"
        Button2.Enabled = False
        Call F7_L19()
    End Sub


    'Function
    Private Sub Start_controls()
        ' Button2 is enabled only when a stored path is non-empty, so clearing is offered only
        ' when something is set.
        Button2.Enabled = False
        If Form7.attachment_image <> "" Then
            Label2.Text &= " " & Path.GetFileName(Form7.attachment_image)
            img_cntr = 1
            Button2.Enabled = True
        End If
        If Form7.attachment_font <> "" Then
            Label3.Text &= " " & Path.GetFileName(Form7.attachment_font)
            font_cntr = 1
            Button2.Enabled = True
        End If
    End Sub
    Private Sub End_controls()

    End Sub

    Private Sub ThisForm_DragEnter(sender As Object, e As DragEventArgs) Handles Me.DragEnter
        ' Only file drops get an effect; with no effect set, the DragDrop event does not fire.
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
            e.Effect = DragDropEffects.All
        End If
    End Sub
    Private Sub ThisForm_DragDrop(sender As Object, e As DragEventArgs) Handles Me.DragDrop
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
            Dim FilesArray As String() = e.Data.GetData(DataFormats.FileDrop)
            ' Only FilesArray(0) is read. With two or more files, the first pass warns and exits,
            ' so nothing is stored.
            For i = 0 To FilesArray.Count - 1
                Select Case FilesArray.Count
                    Case > 1
                        msbx_info = "Drag & drop one file only.~Attention!~1"
                        Call Show_msbx(msbx_cf)
                        Exit For

                    Case 1
                        ' The lowercase comparison means "Photo.JPG" gives ".jpg" and is accepted
                        ' as an image.
                        Select Case Path.GetExtension(FilesArray(0)).ToLower()
                            Case ".jpg", ".png"
                                If img_cntr = 0 Then
                                    Label2.Text &= " " & Path.GetFileName(FilesArray(0))
                                    img_cntr += 1
                                    Button2.Enabled = True
                                    Form7.attachment_image = FilesArray(0)
                                Else
                                    msbx_info = "Only one image allowed.~Attention!~1"
                                    Call Show_msbx(msbx_cf)
                                End If

                            Case ".ttf"
                                If font_cntr = 0 Then
                                    Label3.Text &= " " & Path.GetFileName(FilesArray(0))
                                    font_cntr += 1
                                    Button2.Enabled = True
                                    Form7.attachment_font = FilesArray(0)
                                Else
                                    msbx_info = "Only one font allowed.~Attention!~1"
                                    Call Show_msbx(msbx_cf)
                                End If

                            Case Else
                                msbx_info = "File type not allowed.~Error!~1"
                                Call Show_msbx(msbx_cf)
                        End Select
                End Select
            Next
        End If
        ' This runs even after a rejected drop, so Label19 always follows the counters.
        Call F7_L19()
    End Sub
    Private Sub F7_L19()
        ' The first true case wins. For example, img_cntr=1 and font_cntr=0 shows "Image". The
        ' four cases cover every zero/nonzero pair.
        Select Case True
            Case img_cntr > 0 And font_cntr = 0
                Form7.Label19.Text = "Image"
                Form7.Label19.Show()

            Case img_cntr = 0 And font_cntr > 0
                Form7.Label19.Text = "Font"
                Form7.Label19.Show()

            Case img_cntr > 0 And font_cntr > 0
                ' The doubled ampersand keeps & from being read as a mnemonic prefix, so the label
                ' shows "Image & Font".
                Form7.Label19.Text = "Image && Font"
                Form7.Label19.Show()

            Case img_cntr = 0 And font_cntr = 0
                Form7.Label19.Hide()
        End Select
    End Sub


End Class
End Namespace
