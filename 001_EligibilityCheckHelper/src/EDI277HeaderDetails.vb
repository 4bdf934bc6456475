''' <summary>
''' Carries one parsed 277 claim-status response at header level: payer, provider, client,
''' subscriber and dependent details, the raw Request and Response text, and a ClaimDetails list of
''' EDI277ResponseClaimDetails entries. Every property is a plain get/set over its own field with no
''' checks. No constructor is declared, so ClaimDetails stays Nothing until a caller assigns a list.
''' Combined fields such as SubscriberName, DependentName and PayerCommunication sit beside their
''' parts, such as SubScriberLastName and PayerCommunicationQualifier, and nothing keeps them in
''' step. ClientID and ClaimNumber are strings here, whereas ClaimStatus stores them as Decimal, so
''' moving values between the two types needs a conversion.
''' </summary>
Public Class EDI277HeaderDetails
    Private _N_277HeaderID As Decimal
    Private _ClientID As String
    Private _ClaimNumber As String
    Private _Request276ID As Decimal
    Private _InsuranceName As String
    Private _PayerID As String
    Private _PayerCommunicationQualifier As String
    Private _PayerCommunicationNumber As String
    Private _ProviderName As String
    Private _ClientName As String
    Private _ClientTaxId As String
    Private _ProviderNPI As String
    Private _SubScriberLastName As String
    Private _SubScriberFirstName As String
    Private _SubscriberPolicyNumber As String
    Private _DependentLastName As String
    Private _DepedentFirstName As String
    Private _DepedentPolicyNumber As String
    Private _PatientID As Decimal
    Private _ClaimDetails As List(Of EDI277ResponseClaimDetails)
    Private _ChartNumber As String
    Private _SubscriberName As String
    Private _DependentName As String
    Private _PayerCommunication As String
    Private _Request As String
    Private _Response As String

    Public Property ChartNumber As String
        Get
            Return _ChartNumber
        End Get
        Set(value As String)
            _ChartNumber = value
        End Set
    End Property

    Public Property SubscriberName As String
        Get
            Return _SubscriberName
        End Get
        Set(value As String)
            _SubscriberName = value
        End Set
    End Property

    Public Property DependentName As String
        Get
            Return _DependentName
        End Get
        Set(value As String)
            _DependentName = value
        End Set
    End Property

    Public Property PayerCommunication As String
        Get
            Return _PayerCommunication
        End Get
        Set(value As String)
            _PayerCommunication = value
        End Set
    End Property

    Public Property N_277HeaderID As Decimal
        Get
            Return _N_277HeaderID
        End Get
        Set(value As Decimal)
            _N_277HeaderID = value
        End Set
    End Property

    Public Property ClientID As String
        Get
            Return _ClientID
        End Get
        Set(value As String)
            _ClientID = value
        End Set
    End Property

    Public Property ClaimNumber As String
        Get
            Return _ClaimNumber
        End Get
        Set(value As String)
            _ClaimNumber = value
        End Set
    End Property

    Public Property Request276ID As Decimal
        Get
            Return _Request276ID
        End Get
        Set(value As Decimal)
            _Request276ID = value
        End Set
    End Property

    Public Property InsuranceName As String
        Get
            Return _InsuranceName
        End Get
        Set(value As String)
            _InsuranceName = value
        End Set
    End Property

    Public Property PayerID As String
        Get
            Return _PayerID
        End Get
        Set(value As String)
            _PayerID = value
        End Set
    End Property

    Public Property PayerCommunicationQualifier As String
        Get
            Return _PayerCommunicationQualifier
        End Get
        Set(value As String)
            _PayerCommunicationQualifier = value
        End Set
    End Property

    Public Property PayerCommunicationNumber As String
        Get
            Return _PayerCommunicationNumber
        End Get
        Set(value As String)
            _PayerCommunicationNumber = value
        End Set
    End Property

    Public Property ProviderName As String
        Get
            Return _ProviderName
        End Get
        Set(value As String)
            _ProviderName = value
        End Set
    End Property

    Public Property ClientName As String
        Get
            Return _ClientName
        End Get
        Set(value As String)
            _ClientName = value
        End Set
    End Property

    Public Property ClientTaxId As String
        Get
            Return _ClientTaxId
        End Get
        Set(value As String)
            _ClientTaxId = value
        End Set
    End Property

    Public Property ProviderNPI As String
        Get
            Return _ProviderNPI
        End Get
        Set(value As String)
            _ProviderNPI = value
        End Set
    End Property

    Public Property SubScriberLastName As String
        Get
            Return _SubScriberLastName
        End Get
        Set(value As String)
            _SubScriberLastName = value
        End Set
    End Property

    Public Property SubScriberFirstName As String
        Get
            Return _SubScriberFirstName
        End Get
        Set(value As String)
            _SubScriberFirstName = value
        End Set
    End Property

    Public Property SubscriberPolicyNumber As String
        Get
            Return _SubscriberPolicyNumber
        End Get
        Set(value As String)
            _SubscriberPolicyNumber = value
        End Set
    End Property

    Public Property DependentLastName As String
        Get
            Return _DependentLastName
        End Get
        Set(value As String)
            _DependentLastName = value
        End Set
    End Property

    Public Property DepedentFirstName As String
        Get
            Return _DepedentFirstName
        End Get
        Set(value As String)
            _DepedentFirstName = value
        End Set
    End Property

    Public Property DepedentPolicyNumber As String
        Get
            Return _DepedentPolicyNumber
        End Get
        Set(value As String)
            _DepedentPolicyNumber = value
        End Set
    End Property

    Public Property PatientID As Decimal
        Get
            Return _PatientID
        End Get
        Set(value As Decimal)
            _PatientID = value
        End Set
    End Property

    Public Property ClaimDetails As List(Of EDI277ResponseClaimDetails)
        Get
            Return _ClaimDetails
        End Get
        Set(value As List(Of EDI277ResponseClaimDetails))
            _ClaimDetails = value
        End Set
    End Property

    Public Property Request As String
        Get
            Return _Request
        End Get
        Set(value As String)
            _Request = value
        End Set
    End Property

    Public Property Response As String
        Get
            Return _Response
        End Get
        Set(value As String)
            _Response = value
        End Set
    End Property
End Class
