Namespace Cylaza.Mediware.CAS.Core

    Public Class EClaimBLL

        ''' <summary>"Y" when the setup runs several hospitals, else "N".</summary>
        Public Function GetMultihosp() As String
            Return If(Db.Scalar("SELECT hsc_multihosp FROM hospital_setup")?.ToString(), "N")
        End Function

    End Class

End Namespace
