Imports System.IO
Imports System.Windows

Namespace clever_FFmpeg_GUI
Public Class Form44
    ''' <summary>
    ''' Each counter is 0 when its slot is empty and 1 when it is filled, and a filled slot rejects
    ''' further drops of that type.
    ''' </summary>
    Private img_cntr As Integer = 0, font_cntr As Integer = 0
    Private Sub Form44_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = bg_color_code
        Me.ControlBox = False
        ' This must be set before any drop so that Show_msbx receives this form.
        msbx_cf = Me
        Start_controls()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        End_controls()
        Me.Dispose()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Both slots are cleared together and the labels are reset to their base text, because
        ' loading and dropping append file names to them.
        Form7.attachment_image = "" : img_cntr = 0
        Label2.Text = "Image:"
        Form7.attachment_font = "" : font_cntr = 0
        Label3.Text = "Font:"
        Button2.Hide()
    End Sub
    Private Sub Start_controls()
        Button2.Hide()
        If Form7.attachment_image <> "" Then
            ' Only the file name is shown, while Form7 keeps the full path.
            Label2.Text &= " " & Path.GetFileName(Form7.attachment_image)
            img_cntr = 1
            Button2.Show()
        End If
        If Form7.attachment_font <> "" Then
            Label3.Text &= " " & Path.GetFileName(Form7.attachment_font)
            font_cntr = 1
            Button2.Show()
        End If
    End Sub
    Private Sub End_controls()
    End Sub
    Private Sub ThisForm_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' Only file drops get an effect, so other dragged data is refused.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = System.Windows.Forms.DragDropEffects.All
        End If
    End Sub
    Private Sub ThisForm_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim MyFiles() As String
            MyFiles = e.Data.GetData(DataFormats.FileDrop)
            ' Every branch reads MyFiles(0). Dropping two files shows a single warning and leaves
            ' the loop, and with one file the loop runs once.
            For i As Integer = 0 To MyFiles.Count - 1
                Select Case MyFiles.Count
                    Case Is > 1
                        msbx_info = "Drag & drop one file only.~Attention!~1"
                        Show_msbx(msbx_cf)
                        Exit For
                    Case 1
                        ' The extension is lowercased, so "PHOTO.PNG" counts as an image.
                        Select Case Path.GetExtension(MyFiles(0)).ToLower
                            Case ".jpg", ".png"
                                If img_cntr = 0 Then
                                    Label2.Text &= " " & Path.GetFileName(MyFiles(0))
                                    img_cntr += 1
                                    Button2.Show()
                                    Form7.attachment_image = MyFiles(0)
                                Else
                                    msbx_info = "Only one image allowed.~Attention!~1"
                                    Show_msbx(msbx_cf)
                                End If
                            Case ".ttf"
                                If font_cntr = 0 Then
                                    Label3.Text &= " " & Path.GetFileName(MyFiles(0))
                                    font_cntr += 1
                                    Button2.Show()
                                    Form7.attachment_font = MyFiles(0)
                                Else
                                    msbx_info = "Only one font allowed.~Attention!~1"
                                    Show_msbx(msbx_cf)
                                End If
                            Case Else
                                msbx_info = "File type not allowed.~Error!~1"
                                Show_msbx(msbx_cf)
                        End Select
                End Select
            Next
        End If
    End Sub
End Class
End Namespace
