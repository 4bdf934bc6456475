''' <summary>
''' Holds one claim-status record: ClientID and ClaimNumber, the VC276Request and VC277Response
''' strings, the creation time, VC_CreatedBy, and Request276ID. Each property reads and writes its
''' own private field directly, with no validation or conversion. Until they are set, the Decimal
''' fields stay at 0, the strings stay Nothing and SDT_CreatedDateTime keeps the default Date.
''' _strException is a public field outside the property region, and nothing in the class reads or
''' writes it.
''' </summary>
Public Class ClaimStatus
    Public _strException As String
    'Claim Status Table coloums
    Private _ClientID As Decimal
    Private _ClaimNumber As Decimal
    Private _VC276Request As String
    Private _VC277Response As String
    Private _SDT_CreatedDateTime As Date
    Private _VC_CreatedBy As String
    Private _Request276ID As Decimal

#Region "Properties"
    Public Property ClientID As Decimal
        Get
            Return _ClientID
        End Get
        Set(value As Decimal)
            _ClientID = value
        End Set
    End Property

    Public Property ClaimNumber As Decimal
        Get
            Return _ClaimNumber
        End Get
        Set(value As Decimal)
            _ClaimNumber = value
        End Set
    End Property

    Public Property VC276Request As String
        Get
            Return _VC276Request
        End Get
        Set(value As String)
            _VC276Request = value
        End Set
    End Property

    Public Property VC277Response As String
        Get
            Return _VC277Response
        End Get
        Set(value As String)
            _VC277Response = value
        End Set
    End Property

    Public Property SDT_CreatedDateTime As Date
        Get
            Return _SDT_CreatedDateTime
        End Get
        Set(value As Date)
            _SDT_CreatedDateTime = value
        End Set
    End Property

    Public Property VC_CreatedBy As String
        Get
            Return _VC_CreatedBy
        End Get
        Set(value As String)
            _VC_CreatedBy = value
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
#End Region

End Class
