Namespace Cylaza.Mediware.CAS.Core

    Public Class RegistrationBLL

        ''' <summary>"0" when there is no such patient.</summary>
        Public Function CheckValidOpNumber(ptNo As String) As String
            Return Db.Scalar("SELECT count(*) FROM patient WHERE ptc_ptno = @p0", ptNo).ToString()
        End Function

        ''' <summary>PTC_STOP (Y when blocked) and PtMsg, the reason.</summary>
        Public Function CheckBlockPatient(ptNo As String) As DataTable
            Return Db.Table("SELECT ptc_stop, ptc_stopmsg AS ptmsg FROM patient WHERE ptc_ptno = @p0", ptNo)
        End Function

    End Class

End Namespace
