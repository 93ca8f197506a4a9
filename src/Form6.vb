Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ScrollBar
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports Microsoft.Win32


Namespace clever_FFmpeg_GUI
Partial Public Class Form6
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Private video_filter As String = ""
    Private ar As String = ""
    Private stream_v As String = ""
    Private fps As String = ""
    Private s_fps As String = ""
    Private fps1 As String = ""
    Private crf As String = ""
    Private enc As String = ""
    Private preset As String = ""
    Private tune As String = ""
    Private out_ext As String = ""
    Private output1 As String = ""
    Private starttime As String = ""
    Private colorspace As String = ""
    Private colorrange As String = ""
    Private bitdepth As String = ""
    Private profile As String = ""
    Private source As String = ""
    Private source_w As String = ""
    Private source_h As String = ""
    Private source_colorspace As String = ""
    Private source_colorrange As String = ""
    Private source_bitdepth As String = ""
    Private params As String = ""
    Private additional As String = ""
    ''' <summary>
    ''' Read once when the form is constructed, before InitializeComponent runs; later changes to
    ''' dursec do not reach this field.
    ''' </summary>
    Private New_time As String = dursec
    Private DNx_profile As String = ""
    Private DNx_scale As String = ""
    Private DNx_continue As Integer = 0
    Private dnx_result As Integer = 0
    Private dud10_changed As Integer = 0
    Private DUD8_populate_list As String = ""
    Private zeile As String = ""
    Private hardsubtitle As String = ""
    ''' <summary>
    ''' Public so other forms can read and set these values directly.
    ''' </summary>
    Public hard_ST_info As String = ""
    Public hard_ST_codec As String = ""
    Public deint_options As String = ""
    Private DVD_BR As String = ""
    Private hdr_support As String = ""
    Private hdr_parse_success As Integer = 0
    Private hw_accel As String = ""
    Private virtual_dub As Integer = 0
    Private proc_video_codec As String = ""
    Private selected_LUT As String = ""
    Private Video_title As String = ""
    Private r As String = ""
    Private g As String = ""
    Private b As String = ""
    Private wp As String = ""
    Private l As String = ""
    Private cll As String = ""
    ''' <summary>
    ''' ReadOnly fixes the reference, so this one Process object serves the form for its whole
    ''' lifetime.
    ''' </summary>
    Private ReadOnly Vtd_proc As New Process()

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose, not from the finalizer
            ' path, and only when the designer created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is still disposed if releasing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
