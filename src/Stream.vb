Namespace clever_FFmpeg_GUI
''' <summary>
''' One element of a source as Analyze_new_source reads it from ffprobe: a stream, or the chapters
''' entry. Id is the absolute stream index used in -map 0:Id, Duration is in milliseconds.
''' </summary>
Public Class Stream
    Public Property Id As String = ""
    Public Property StreamType As String = ""
    Public Property Codec As String = ""
    Public Property Bitrate As String = ""
    Public Property Language As String = ""
    Public Property StartTime As String = ""
    Public Property Duration As String = ""
End Class

Public Class Video
    Inherits Stream
    Public Property Resolution As String = ""
    Public Property Framerate As String = ""
End Class

Public Class Audio
    Inherits Stream
End Class

Public Class Subtitle
    Inherits Stream
End Class

Public Class Attachment
    Inherits Stream
    Public Property Attachment_fn As String = ""
End Class

Public Class Chapters
    Inherits Stream
End Class
End Namespace
