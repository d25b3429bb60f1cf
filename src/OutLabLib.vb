' Builds local file paths for outgoing lab uploads and classifies institution codes. Paths sit in
' an upload folder under the program directory, created on demand. Any existing file at the
' returned path is deleted first. YKihoUtils holds one predicate per group of codes, each an exact
' string match returning True only for its listed codes.
Imports System.IO

''' <summary> 전송파일의 format </summary>
Public Class OutLabUploadLib
    ''' <summary> C:\cspEMR\Program\OutLab\upload\ </summary>
    Private Shared Function GetExcelDirectory() As String
        Dim di = New DirectoryInfo($"{Application.StartupPath}\OutLab\upload")
        ' Created when missing, so callers can write straight into the returned folder.
        If Not di.Exists Then Call di.Create
        Return di.FullName
    End Function
    ''' <summary> C:\cspEMR\Program\OutLab\upload\{ymd}.xls </summary>
    Public Shared Function GetExelFilePath(ymd As String, yoyangkiho As String, displayYoyangKiho As Boolean) As String
        ' The base name is ymd, and the rest of the name and the extension are appended below
        ' without a separator.
        Dim fp = Path.Combine(GetExcelDirectory, ymd)
        Select Case yoyangkiho
            Case "11357541", "41341473", "34354301" '검사의뢰 수신서버 ID는 수신이 겹치지 않게 27서버에서 별도로 나눠 달라 요청 221.03.04
                ' These codes get the current time as HHmmss, so repeated uploads on one day get
                ' distinct names: ymd followed by six time digits.
                fp += $"{Now:HHmmss}.xls"
            Case Else
                If displayYoyangKiho Then
                    ' e.g. code 41303059 gives ymd(41303059).xls.
                    fp += $"({yoyangkiho}).xls"
                Else
                    fp += $".xls"
                End If
        End Select

        Dim fi = New FileInfo(fp)
        ' Deleting here hands the caller a path that does not exist yet.
        If fi.Exists Then fi.Delete()
        Return fi.FullName
    End Function
End Class
Public Class YKihoUtils
    Public Shared Function Is씨젠(yKiho As String) As Boolean
        Dim rst As Boolean = False
        Select Case yKiho
            ' Any other code, including Nothing, leaves rst False.
            Case "11370319", "21349428", "36325953", "34317732"
                rst = True
        End Select
        Return rst
    End Function
    Public Shared Function Is삼광(ykiho As String) As Boolean
        Select Case ykiho
            Case "11365200", "34354255"
                Return True
        End Select
        Return False
    End Function
    Public Shared Function Is녹십자(ykiho As String) As Boolean
        Select Case ykiho
            Case "41303059", "36335347"
                Return True
        End Select
        Return False
    End Function
    Public Shared Function IsBML(ykiho As String) As Boolean
        Select Case ykiho
            Case "34330330"
                Return True
        End Select
        Return False
    End Function
    Public Shared Function Is이기은(ykiho As String) As Boolean
        Select Case ykiho
            Case "35322187"
                Return True
        End Select
        Return False
    End Function
    Public Shared Function IsSD(ykiho As String) As Boolean
        Select Case ykiho
            Case "41388127"
                Return True
        End Select
        Return False
    End Function
    Public Shared Function IsSCL(ykiho As String) As Boolean
        Select Case ykiho
            Case "11366036", "41349890"
                Return True
        End Select
        Return False
    End Function
    Public Shared Function Is병리과(ykiho As String) As Boolean
        Select Case ykiho
            Case "37353951"
                Return True
            Case "38344335"
                Return True
        End Select
        Return False
    End Function
    Public Shared Function Is신원의학연구소(ykiho As String) As Boolean
        Select Case ykiho
            Case "41340990"
                Return True
        End Select
        Return False
    End Function
End Class
