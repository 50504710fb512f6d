Namespace Cylaza.Mediware.CAS.Domain
    Public Class LABParameterSettingDTO
        Public Property DiagnosticCenter As String = ""
        ''' <summary>
        ''' These defaults stand when GetLabParameter finds no matching row.
        ''' </summary>
        Public Property EnableSrvceNosearch As String = "N"
    End Class
End Namespace
