Namespace Cylaza.Mediware.CAS.Core

    Public Class PatientBLL

        ''' <summary>The patient number as stored (six digits), "" when the text cannot be one.</summary>
        Public Function PatientNumberConvert(text As String) As String
            text = Trim(text)
            ' Trimmed text passes only with one to six characters, all ASCII digits; a sign,
            ' decimal point, inner space or seventh digit gives "".
            If text.Length = 0 OrElse text.Length > 6 OrElse Not text.All(Function(c) c >= "0"c AndAlso c <= "9"c) Then Return ""
            ' Pads with leading zeros, so " 42 " becomes "000042".
            Return text.PadLeft(6, "0"c)
        End Function

        Public Function GetPatientById(ptNo As String, ipNo As String, name As String, phone As String, status As String) As DataTable
            Return Db.Table("SELECT ptc_ptno, ptc_ptname FROM patient WHERE ptc_ptno = @p0", ptNo)
        End Function

    End Class

End Namespace
