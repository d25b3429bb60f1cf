''' <summary>
''' The outside-lab upload screen as OutLabUploadController sees it: it fills the lab's sheet from
''' the screen's rows and saves it as an Excel file.
''' </summary>
Public Interface IOutLabUpload
    ReadOnly Property OutLabDataExists As Boolean
    ReadOnly Property DIsplayYoyangKihoInExcelFile As Boolean
    Sub SetController(controller As OutLabUploadController)
    Sub SetSpreadHeaderSCL(yoyangkiho As String, Optional juminAdd As String = "0")
    Sub SetSpreadSCL(slList As List(Of SendLab), yoyangkiho As String, Optional juminAdd As String = "0")
    Sub SaveExcel(excelFilePath As String)
    Function GetSendLabsFromSCL() As List(Of SendLab)
    Function GetSendLabList(Optional ysCodeSeparation As Boolean = True, Optional isChangedMyung As Boolean = True) As List(Of SendLab)
    Function GetSelectedSendLabList(cellList As List(Of Integer), Optional ysCodeSeparation As Boolean = True, Optional isChangedMyung As Boolean = True) As List(Of SendLab)
End Interface
