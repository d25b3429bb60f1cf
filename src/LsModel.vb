' Holds one record's fields as strings, filled either from a cspModels.Cs2002.Ls record through
' GetLsModel or GetLsList or from a data reader through DataReaderEx.SetProperties. Chart, Weibgu
' and Ymd are not stored; each is cut from fixed positions in Key. The conversion methods are
' instance methods but neither reads nor changes the instance they are called on.
Imports ConvenientLib.Common.Sqls

Public Class LsModel

    Property [Key] As String
    Property Time As String
    Property Yscode As String
    Property Subcode As String
    Property Submyung As String
    Property SampleType As String
    Property Danwi As String
    Property Chk As String
    Property Values As String
    Property Jungsang As String
    Property Username As String
    Property Etc3 As String
    Property Etc5 As String

    Public ReadOnly Property Chart As String
        Get
            ' Mid is 1-based, so this takes characters 6 to 13 of Key; for a 30-character key,
            ' Weibgu is character 4 and Ymd is characters 21 to 28.
            Return Mid([Key], 6, 8)
        End Get
    End Property

    Public ReadOnly Property Weibgu As String
        Get
            Return Mid([Key], 4, 1)
        End Get
    End Property

    Public ReadOnly Property Ymd As String
        Get
            Return Mid([Key], 21, 8)
        End Get
    End Property

    Public Function GetLsModel(ls As cspModels.Cs2002.Ls) As LsModel
        Return New LsModel With {
            .Key = ls.Key,
            .Time = ls.Time,
            .Yscode = ls.Yscode,
            .Subcode = ls.Subcode,
            .Submyung = ls.Submyung,
            .SampleType = ls.Sampletype,
            .Danwi = ls.Danwi,
            .Chk = ls.Chk,
            .Values = ls.Values,
            .Jungsang = ls.Jungsang,
            .Username = ls.Username,
            .Etc3 = ls.Etc3,
            .Etc5 = ls.Etc5
        }
    End Function

    Public Function GetLsList(lsList As List(Of cspModels.Cs2002.Ls)) As List(Of LsModel)
        Dim rtn As New List(Of LsModel)
        ' The null-conditional call turns a Nothing list into an empty result instead of an
        ' exception, and input order is kept.
        lsList?.ForEach(Sub(ls) rtn.Add(Me.GetLsModel(ls)))
        Return rtn
    End Function

    Public Sub New()

    End Sub

    Public Sub New(dr As IDataReader)
        ' Property values come from dr through the helper, so no Ls record is needed here.
        DataReaderEx.SetProperties(Of LsModel)(Me, dr)
    End Sub

End Class
