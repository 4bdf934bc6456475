''' <summary>
''' Holds one claim's status from a 277 response. It includes tracking and control numbers, category
''' and status codes with their status text, charge and payment totals, several dates,
''' EftCheckNumber, MinClaimDos and MaxClaimDos, and a ClaimCptDetails list of
''' EDI277ResposnseCptDetails lines. Amounts and dates are all kept as String and never parsed, so
''' sums or date comparisons need a conversion first. A value that was never set is Nothing.
''' ClaimCptDetails also starts as Nothing, because no constructor creates the list. N_277HeaderIDF
''' is a Decimal, the same type as EDI277HeaderDetails.N_277HeaderID.
''' </summary>
Public Class EDI277ResponseClaimDetails
    Private _ClaimStatusTrackingNumber As String
    Private _ClaimStatusCategoryCode As String
    Private _ClaimStatusCode As String
    Private _InformationEffectiveDate As String
    Private _TotalChargeAmount As String
    Private _TotalPaymentAmount As String
    Private _AdjudicationFinalizedDate As String
    Private _RemittanceDate As String
    Private _EftCheckNumber As String
    Private _PayerClaimControlNumber As String
    Private _PatientControlNumber As String
    Private _MaxClaimDos As String
    Private _MinClaimDos As String
    Private _ClaimCptDetails As List(Of EDI277ResposnseCptDetails)
    Private _N_277HeaderIDF As Decimal
    Private _ClaimStatus As String
    Private _ClaimStatusDescription As String

    Public Property ClaimStatusTrackingNumber As String
        Get
            Return _ClaimStatusTrackingNumber
        End Get
        Set(value As String)
            _ClaimStatusTrackingNumber = value
        End Set
    End Property

    Public Property ClaimStatusCategoryCode As String
        Get
            Return _ClaimStatusCategoryCode
        End Get
        Set(value As String)
            _ClaimStatusCategoryCode = value
        End Set
    End Property

    Public Property ClaimStatusCode As String
        Get
            Return _ClaimStatusCode
        End Get
        Set(value As String)
            _ClaimStatusCode = value
        End Set
    End Property

    Public Property InformationEffectiveDate As String
        Get
            Return _InformationEffectiveDate
        End Get
        Set(value As String)
            _InformationEffectiveDate = value
        End Set
    End Property

    Public Property TotalChargeAmount As String
        Get
            Return _TotalChargeAmount
        End Get
        Set(value As String)
            _TotalChargeAmount = value
        End Set
    End Property

    Public Property TotalPaymentAmount As String
        Get
            Return _TotalPaymentAmount
        End Get
        Set(value As String)
            _TotalPaymentAmount = value
        End Set
    End Property

    Public Property AdjudicationFinalizedDate As String
        Get
            Return _AdjudicationFinalizedDate
        End Get
        Set(value As String)
            _AdjudicationFinalizedDate = value
        End Set
    End Property

    Public Property RemittanceDate As String
        Get
            Return _RemittanceDate
        End Get
        Set(value As String)
            _RemittanceDate = value
        End Set
    End Property

    Public Property EftCheckNumber As String
        Get
            Return _EftCheckNumber
        End Get
        Set(value As String)
            _EftCheckNumber = value
        End Set
    End Property

    Public Property PayerClaimControlNumber As String
        Get
            Return _PayerClaimControlNumber
        End Get
        Set(value As String)
            _PayerClaimControlNumber = value
        End Set
    End Property

    Public Property PatientControlNumber As String
        Get
            Return _PatientControlNumber
        End Get
        Set(value As String)
            _PatientControlNumber = value
        End Set
    End Property

    Public Property MaxClaimDos As String
        Get
            Return _MaxClaimDos
        End Get
        Set(value As String)
            _MaxClaimDos = value
        End Set
    End Property

    Public Property MinClaimDos As String
        Get
            Return _MinClaimDos
        End Get
        Set(value As String)
            _MinClaimDos = value
        End Set
    End Property

    Public Property ClaimCptDetails As List(Of EDI277ResposnseCptDetails)
        Get
            Return _ClaimCptDetails
        End Get
        Set(value As List(Of EDI277ResposnseCptDetails))
            _ClaimCptDetails = value
        End Set
    End Property

    Public Property N_277HeaderIDF As Decimal
        Get
            Return _N_277HeaderIDF
        End Get
        Set(value As Decimal)
            _N_277HeaderIDF = value
        End Set
    End Property

    Public Property ClaimStatus As String
        Get
            Return _ClaimStatus
        End Get
        Set(value As String)
            _ClaimStatus = value
        End Set
    End Property

    Public Property ClaimStatusDescription As String
        Get
            Return _ClaimStatusDescription
        End Get
        Set(value As String)
            _ClaimStatusDescription = value
        End Set
    End Property
End Class
