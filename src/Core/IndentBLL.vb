Namespace Cylaza.Mediware.CAS.Core

    Public Class IndentBLL

        ''' <summary>All hospitals: MH_CODE, MHC_DESC.</summary>
        Public Function GetMultiHospitalList(mhCode As String, description As String, status As String) As DataTable
            ' Sorted by mh_code, so the list keeps the same order from one call to the next.
            Return Db.Table("SELECT mh_code, mhc_desc FROM hospital ORDER BY mh_code")
        End Function

    End Class

End Namespace
