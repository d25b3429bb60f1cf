Partial Module modOutLab
    ''' <summary>A local step run with no arguments (e.g. waiting for a web page).</summary>
    Private Delegate Sub Callback()
End Module
