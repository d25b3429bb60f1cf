''' <summary>
''' Holds one Uploadmst and one Result_view_v5 together as a single object.
''' </summary>
Public Class LeeKieun
    Property Uploadmst As Uploadmst
    Property Result As Result_view_v5
End Class
