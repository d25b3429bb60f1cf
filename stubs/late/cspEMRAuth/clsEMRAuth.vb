' Stand-in for the maker's late-loaded module cspEMRAuth.dll (class clsEMRAuth): the signature of a
' record. No signature pad is here: EMRSignRequest is a plain stand-in that accepts the request and
' writes no file (the callers then skip storing an image); SignUpdate stores a signature image in a
' column of the rows the caller's SELECT names.
Imports System.Data.Common
Imports System.Text.RegularExpressions

Namespace cspEMRAuth
    Public Class clsEMRAuth
        ''' <summary>Accepts the signature request; no signature file is written.</summary>
        Public Function EMRSignRequest(file As String, Optional basePath As String = "") As Boolean
            Return True
        End Function

        ''' <summary>Writes the image (JPEG bytes) into column of the rows selected by sql ("SELECT ... FROM table WHERE ..."). True when rows were updated.</summary>
        Public Function SignUpdate(myCon As Object, sql As String, column As String, image As Image) As Boolean
            LateDb.Init(myCon, Nothing)
            Dim m = Regex.Match(If(sql, ""), "^\s*SELECT\s+.+?\s+FROM\s+(`?[\w.]+`?)\s+(WHERE\s+.+)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If Not m.Success OrElse image Is Nothing OrElse Not Regex.IsMatch(If(column, ""), "^\w+$") Then Return False
            Dim bytes As Byte()
            Using ms As New IO.MemoryStream
                image.Save(ms, Imaging.ImageFormat.Jpeg)
                bytes = ms.ToArray()
            End Using
            Dim table = m.Groups(1).Value
            If Not table.Contains(".") Then table = LateDb.Q() & table
            Return LateDb.Execute("UPDATE " & table & " SET `" & column & "` = @img " & m.Groups(2).Value, "@img", bytes) > 0
        End Function
    End Class
End Namespace
