Namespace Cylaza.Sysatro.CAS.Domain

    ' One cleaning request, as the page hands it to HouseKeepingBLL.
    Public Class CleaningRequestDto
        ''' <summary>
        ''' Both dates default to DateTime.MinValue when not set.
        ''' </summary>
        Public Property dtReqDate As DateTime
        Public Property dtCleanedDate As DateTime
        ''' <summary>
        ''' The strings start as "", so the If(..., "") guards in HouseKeepingBLL only matter when a
        ''' caller assigns Nothing.
        ''' </summary>
        Public Property MH_CODE As String = ""
        Public Property UserCode As String = ""
        Public Property sCleanedLocation As String = ""
        Public Property sbedcode As String = ""
        Public Property sRemarks As String = ""
        Public Property cPriority As String = ""
    End Class

End Namespace
