Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>Carries the hospital that a request is for.</summary>
    Public Class DTO
        ''' <summary>
        ''' Defaults to "" instead of Nothing, as every string property of the classes here does, so
        ''' readers need no null check.
        ''' </summary>
        Public Property MultiHospitalCode As String = ""
    End Class

    ''' <summary>Selection for HospitalBLL.Retrieve; the hospital setup has one row.</summary>
    Public Class Criteria
    End Class

    ''' <summary>The hospital setup.</summary>
    Public Class HospitalDto
        Public Property HospitalDecimal As Integer
    End Class

    ''' <summary>One receipt as the cash collection screen fills it.</summary>
    Public Class CollectionDTO
        Inherits DTO
        Public Property RecieptSlno As String = ""
        Public Property RecieptNo As String = ""
        Public Property receiptDate As Date
        Public Property CustomerCode As String = ""
        Public Property CounterCode As String = ""
        Public Property FinYear As String = ""
        Public Property UserCode As String = ""
        ''' <summary>
        ''' Each payment mode has its own amount, and one receipt may carry several: the save test
        ''' stores cash 100, cheque 50, card 25 and transfer 10 on a single receipt.
        ''' </summary>
        Public Property Cash As Double
        Public Property Cheque As Double
        Public Property DD As Double
        Public Property CreditCard As Double
        Public Property NEFTTransfer As Double
        ''' <summary>
        ''' One date and one number serve both cheque and demand draft; a Date property left unset
        ''' holds the default 1 January 0001, not a null.
        ''' </summary>
        Public Property ChequeOrDdDate As Date
        Public Property ChequeOrDdNo As String = ""
        Public Property CardExpiryDate As Date
        Public Property CardNo As String = ""
        Public Property Bank As String = ""
        Public Property AccountNo As String = ""
        Public Property CreditCardName As String = ""
        Public Property creditCardswipe_code As String = ""
        Public Property HospitalBank As String = ""
        Public Property Bp_code As String = ""
        Public Property ins_Banktranstype As String = ""
        Public Property NeftDate As Date
        Public Property NeftRefNo As String = ""
        Public Property NeftBank As String = ""
        Public Property DiscountAuthority As String = ""
        Public Property DicountCategory As String = ""
        Public Property Remarks As String = ""
        ''' <summary>
        ''' Marks the receipt as an advance for PatientNo; OpCreditDTO holds the credit that such an
        ''' advance gives with the customer.
        ''' </summary>
        Public Property PatientAdvance As Boolean
        Public Property PatientNo As String = ""
    End Class

    ''' <summary>A patient's credit with a customer, given by a patient advance.</summary>
    Public Class OpCreditDTO
        Public Property PatientNo As String = ""
        Public Property CustomerCode As String = ""
        ''' <summary>
        ''' The save refuses a to date earlier than the from date; equal dates pass.
        ''' </summary>
        Public Property fromdate As Date
        Public Property Todate As Date
        ''' <summary>
        ''' In the save test, a 300 advance with a current amount of 300 is stored as a credit limit
        ''' of 300.00.
        ''' </summary>
        Public Property CreditLimit As Double
    End Class

End Namespace
