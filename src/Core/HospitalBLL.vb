Imports Cylaza.Mediware.CAS.Domain

Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>The hospital setup.</summary>
    Public Class HospitalBLL

        ''' <summary>
        ''' Builds one HospitalDto for each hospital_setup row, setting only HospitalDecimal from
        ''' hsn_decimal.
        ''' </summary>
        Public Function Retrieve(criteria As Criteria) As List(Of HospitalDto)
            Dim list As New List(Of HospitalDto)
            For Each row As DataRow In Db.Table("SELECT hsn_decimal FROM hospital_setup").Rows
                ' CInt throws if hsn_decimal is NULL, since DBNull does not convert to Integer.
                list.Add(New HospitalDto With {.HospitalDecimal = CInt(row("hsn_decimal"))})
            Next
            Return list
        End Function

    End Class

End Namespace
