Namespace PRIMA
''' <summary>
''' The settings file (AmazonSettei.ini). The files here only create it with the file's path, so
''' it keeps that path and nothing more.
''' </summary>
Public Class cIni
    Private m_strFileName As String

    Public Sub New(ByVal strFileName As String)
        m_strFileName = strFileName
    End Sub
End Class
End Namespace
