Namespace Cylaza.Mediware.CAS.Domain
    'LoadAjax only creates these
    Public Class PAssessmentBLL
    End Class

    Public Class InvestigationBLL
    End Class

    Public Class DoctorBLL
    End Class
End Namespace
