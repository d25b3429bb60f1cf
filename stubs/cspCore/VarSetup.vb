' Stands in for the maker's shared library cspVarSetup (the user and certificate records the
' host hands to every screen). Written from the callers in src/.
Namespace cspVarSetup

    Public Module clsVarSetup

        ''' <summary>The signed-in user: id, name, department and the rights of the current screen.</summary>
        Public Structure userRecord
            Public ID As String
            Public Name As String
            ''' <summary>Department code (부서), e.g. "04" = radiology reader.</summary>
            Public Bu As String
            ''' <summary>The doctor code (진찰) the user works as.</summary>
            Public Jinchal As String
            ''' <summary>User class; "9" = administrator.</summary>
            Public Part As String
            ''' <summary>Rights of the current screen, "1" = allowed (filled by authReadFromID).</summary>
            Public aSelect As String
            Public aInsert As String
            Public aUpdate As String
            Public aDelete As String
            Public aPrint As String
            ''' <summary>"1" = all rights on every screen.</summary>
            Public All As String
            ''' <summary>The rights as one string of "1"/"0": select, insert, update, delete, print, all.</summary>
            Public authIndex As String
            ''' <summary>Auto number of the open login-log row (LoginLogInsert).</summary>
            Public plogAuto As Long
            Public certIndex As Integer
            Public certYes As Boolean
            Public certID As String
            Public certDN As String
            Public certNumber As String

        End Structure

        ''' <summary>The electronic-signature certificate of the signed-in user.</summary>
        Public Structure EMRCertRecord
            Public certIndex As Integer
            Public certID As String
            Public certDN As String
            Public certNumber As String
            Public certYes As Boolean
        End Structure

    End Module

End Namespace
