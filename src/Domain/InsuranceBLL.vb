Imports Cylaza.Mediware.CAS.Core

Namespace Cylaza.Mediware.CAS.Domain
    Public Class InsuranceBLL
        'Insurance companies whose name holds the typed text, in any case
        Public Function GetInsurance(ByVal Text As String) As DataTable
            Return DBHelper.GetDataTable("select IC_CODE as CODE, ICC_NAME as NAME, IC_TYPE as TYPE from INSURANCE_COMPANY " _
                                         + "where upper(ICC_NAME) like '%' || upper(@Text) || '%' order by ICC_NAME", "Text", Text.Trim)
        End Function
    End Class
End Namespace
