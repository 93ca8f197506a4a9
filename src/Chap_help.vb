' Shows a help window on creating chapters. When it loads, it matches the app's background colour,
' docks beside the msbx_cf window, takes that window's height, and then formats the built-in help
' text.
Namespace clever_FFmpeg_GUI
Public Class Chap_help
    Private Sub Chap_help_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' bg_color_code is shared with other forms, so this window matches the app's current
        ' background colour.
        BackColor = bg_color_code
        RichTextBox1.BackColor = bg_color_code
        ' Placing this form at msbx_cf's right edge and top, with the same height, makes it sit
        ' flush beside that window.
        Dim cf_bounds As Rectangle = msbx_cf.Bounds
        Me.Location = New Point(cf_bounds.Right, cf_bounds.Top)
        Me.Height = msbx_cf.Height
        Start_controls()
    End Sub
    ''' <summary>
    ''' Centres all the help text, then bolds each key phrase by finding it and selecting exactly
    ''' that many characters.
    ''' </summary>
    Private Sub Start_controls()
        RichTextBox1.SelectAll()
        RichTextBox1.SelectionAlignment = HorizontalAlignment.Center
        RichTextBox1.DeselectAll()
        ' Each length must equal the character count of its search phrase. "How to create and
        ' insert Chapters:" is 34 characters, so editing a phrase means updating its length too.
        RichTextBox1.SelectionStart = RichTextBox1.Find("How to create and insert Chapters:")
        RichTextBox1.SelectionLength = 34
        RichTextBox1.SelectionFont = New Font("Segoe UI", 9.75, FontStyle.Bold)
        RichTextBox1.SelectionStart = RichTextBox1.Find("Click Add")
        RichTextBox1.SelectionLength = 9
        RichTextBox1.SelectionFont = New Font("Segoe UI", 9.75, FontStyle.Bold)
        RichTextBox1.SelectionStart = RichTextBox1.Find("click Create Chapters")
        RichTextBox1.SelectionLength = 21
        RichTextBox1.SelectionFont = New Font("Segoe UI", 9.75, FontStyle.Bold)
        RichTextBox1.SelectionStart = RichTextBox1.Find("Edit Chapters")
        RichTextBox1.SelectionLength = 13
        RichTextBox1.SelectionFont = New Font("Segoe UI", 9.75, FontStyle.Bold)
        ' Find returns the first match. "click Activate" cannot match inside "click Deactivate",
        ' because "Deactivate" starts with "De".
        RichTextBox1.SelectionStart = RichTextBox1.Find("click Activate")
        RichTextBox1.SelectionLength = 14
        RichTextBox1.SelectionFont = New Font("Segoe UI", 9.75, FontStyle.Bold)
        RichTextBox1.SelectionStart = RichTextBox1.Find("click Deactivate")
        RichTextBox1.SelectionLength = 16
        RichTextBox1.SelectionFont = New Font("Segoe UI", 9.75, FontStyle.Bold)
        RichTextBox1.SelectionStart = RichTextBox1.Find("click Main Page")
        RichTextBox1.SelectionLength = 15
        RichTextBox1.SelectionFont = New Font("Segoe UI", 9.75, FontStyle.Bold)
        RichTextBox1.SelectionStart = RichTextBox1.Find("click Multiplex")
        RichTextBox1.SelectionLength = 15
        RichTextBox1.SelectionFont = New Font("Segoe UI", 9.75, FontStyle.Bold)
        RichTextBox1.DeselectAll()
    End Sub
End Class
End Namespace
