Namespace Cylaza.Mediware.CAS.Core

    Public Class BillingBLL

        ''' <summary>The hospital's row with MHC_USERCASHSHIFT.</summary>
        Public Function GetAssameBillType(hoCode As String) As DataTable
            Return Db.Table("SELECT mh_code, mhc_usercashshift FROM hospital WHERE mh_code = @p0", hoCode)
        End Function

        ''' <summary>"0" when the user has an open cash shift in the hospital at that time, else the message to show.</summary>
        Public Function CheckUserShift(time As Date, userCode As String, hoCode As String) As String
            Dim open = Db.Scalar("SELECT count(*) FROM user_shift WHERE us_code = @p0 AND mh_code = @p1" &
                                 " AND shd_open <= @p2 AND (shd_close IS NULL OR shd_close >= @p2)", userCode, hoCode, time)
            Return If(CInt(open) > 0, "0", "No open cash shift for user " & userCode & ". Open a shift to collect cash.")
        End Function

    End Class

End Namespace
