Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>
    ''' One band of a supplier evaluation criterion, holding the text the page's boxes carry.
    ''' </summary>
    Public Class StoreSupplyerEvalParametersMaster
        Public Property Type As String
        Public Property FromVal As String
        Public Property ToVal As String
        Public Property WeitageVal As String
    End Class
End Namespace
