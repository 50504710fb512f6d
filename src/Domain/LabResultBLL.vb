Imports Cylaza.Mediware.CAS.Core

Namespace Cylaza.Mediware.CAS.Domain
    Public Class LabResultBLL

        'The hospital's own lab and how many days back its results list reaches
        Private Function GetLabOutletRow(ByVal HoCode As String) As DataRow
            ' The query has no ordering, so a hospital with several LAB_OUTLET rows gets whichever
            ' row the database returns first, and Nothing when it has none; each public caller
            ' below runs this query on its own.
            Dim _Table As DataTable = DBHelper.GetDataTable("select LB_CODE, LO_BACK_DAYS from LAB_OUTLET where HO_CODE = @HoCode", "HoCode", HoCode)
            Return _Table.Rows.Cast(Of DataRow)().FirstOrDefault()
        End Function

        Public Function GetLabBackdaysParameter(ByVal HoCode As String) As Integer
            Dim _Row As DataRow = GetLabOutletRow(HoCode)
            ' A hospital without an outlet row gets 0 back days; a NULL LO_BACK_DAYS in a found
            ' row makes CInt throw.
            Return If(_Row Is Nothing, 0, CInt(_Row("LO_BACK_DAYS")))
        End Function

        Public Function GetLabOutLet(ByVal HoCode As String) As String
            Dim _Row As DataRow = GetLabOutletRow(HoCode)
            ' Empty string when the hospital has no outlet row.
            Return If(_Row Is Nothing, "", CStr(_Row("LB_CODE")))
        End Function

        Public Function GetLabParameter(ByVal HoCode As String, ByVal LabCode As String) As LABParameterSettingDTO
            Dim _Param As New LABParameterSettingDTO
            Dim _Table As DataTable = DBHelper.GetDataTable("select LP_DIAGNOSTIC_CENTER, LP_ENABLE_SRVCE_NOSEARCH from LAB_PARAMETER where HO_CODE = @HoCode and LB_CODE = @LbCode", _
                                                            "HoCode", HoCode, "LbCode", LabCode)
            ' With no row for this hospital and lab pair the DTO keeps its defaults, an empty
            ' diagnostic center and N; with several rows only the first is read.
            If _Table.Rows.Count > 0 Then
                _Param.DiagnosticCenter = CStr(_Table.Rows(0)("LP_DIAGNOSTIC_CENTER"))
                _Param.EnableSrvceNosearch = CStr(_Table.Rows(0)("LP_ENABLE_SRVCE_NOSEARCH"))
            End If
            Return _Param
        End Function

        'Procedure groups that the user holds rights to in the module
        Public Function GetProcedureGroups(ByVal ModuleCode As String, ByVal UserCode As String) As DataTable
            ' The inner join keeps only groups the user holds a rights row for in this module; for
            ' U1 and LAB the test data gives BIO, HEM and MIC.
            Return DBHelper.GetDataTable("select PROCEDURE_GROUP.PG_CODE, PROCEDURE_GROUP.PGC_DESC from PROCEDURE_GROUP inner join USER_PROCEDURE_GROUP " _
                                         + "on USER_PROCEDURE_GROUP.PG_CODE = PROCEDURE_GROUP.PG_CODE where USER_PROCEDURE_GROUP.US_CODE = @UserCode " _
                                         + "and USER_PROCEDURE_GROUP.UPG_MODULE = @Module", "UserCode", UserCode, "Module", ModuleCode)
        End Function

        Public Function GetMultiHospitals(ByVal Filter As String) As DataTable
            ' The always-true 1 = 1 gives AddFilter a condition to join with and, an empty Filter
            ' returns every row, and order by is appended after the filter so it stays last; no
            ' parameters are passed.
            Return DBHelper.GetDataTable(DBHelper.AddFilter("select MH_CODE, MHC_DESC from MULTI_HOSPITAL where 1 = 1", Filter) + " order by MHC_DESC")
        End Function

        Public Function GetPatientType(ByVal Filter As String) As DataTable
            Return DBHelper.GetDataTable(DBHelper.AddFilter("select PT_CODE, PTC_DESC from PATIENT_TYPE where 1 = 1", Filter) + " order by PTC_DESC")
        End Function

        Public Function GetDocotrMulti(ByVal Filter As String, ByVal HoCode As String) As DataTable
            ' The filter is joined after the hospital condition, so it only narrows this
            ' hospital's doctors, while HoCode itself is bound as a parameter.
            Return DBHelper.GetDataTable(DBHelper.AddFilter("select DOCTOR.DO_CODE, DOCTOR.DOC_NAME from DOCTOR where DOCTOR.HO_CODE = @HoCode", Filter) _
                                         + " order by DOCTOR.DOC_NAME", "HoCode", HoCode)
        End Function

        Public Function GetProceduresListForWorkListPrinting(ByVal Filter As String, ByVal HoCode As String) As DataTable
            Return DBHelper.GetDataTable(DBHelper.AddFilter("select VW_PRODESCRIPTION.PD_CODE, VW_PRODESCRIPTION.PDC_DESC from VW_PRODESCRIPTION where VW_PRODESCRIPTION.HO_CODE = @HoCode", Filter) _
                                         + " order by VW_PRODESCRIPTION.PDC_DESC", "HoCode", HoCode)
        End Function

        Public Function GetCustomerMulti(ByVal Filter As String, ByVal HoCode As String) As DataTable
            Return DBHelper.GetDataTable(DBHelper.AddFilter("select CUSTOMER.CU_CODE, CUSTOMER.CUC_NAME from CUSTOMER where CUSTOMER.HO_CODE = @HoCode", Filter) _
                                         + " order by CUSTOMER.CUC_NAME", "HoCode", HoCode)
        End Function
    End Class
End Namespace
