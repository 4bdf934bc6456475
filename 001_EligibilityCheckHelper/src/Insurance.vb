''' <summary>
''' Holds an insurance record's eligibility values and activation state as plain get/set properties
''' over private fields, with no validation or logic. One field, _strException, is public and has no
''' property.
''' </summary>
Public Class Insurance
    Public _strException As String
    Private _InsurancePlanTypeName As String
    Public Property InsurancePlanTypeName() As String
        Get
            Return _InsurancePlanTypeName
        End Get
        Set(ByVal value As String)
            _InsurancePlanTypeName = value
        End Set
    End Property

    Private _Message As String
    Private _Text270 As String
    ''' <summary>
    ''' EligibleDate and PatientID are Nullable, so they can be Nothing and readers must check
    ''' HasValue before using Value, unlike ID271 and N_InsuranceId, which read 0 when unset.
    ''' </summary>
    Private _EligibleDate As System.Nullable(Of DateTime)
    Private _PatientID As System.Nullable(Of Decimal)
    Private _ID271 As Decimal
    Private _InsuranceName As String
    ''' <summary>
    ''' Decimal, while Emdoen271Response keeps its insurance id as Integer.
    ''' </summary>
    Private _N_InsuranceId As Decimal
    Private _InActive As Boolean
    ''' <summary>
    ''' Not nullable, so an unset InActivationDate reads as DateTime.MinValue and the date alone
    ''' cannot show whether a deactivation was recorded; InActive is the separate flag.
    ''' </summary>
    Private _InActivationDate As Date
    Private _ChangeActivationStatusBy As String
    Private _InactivationNotes As String
    Public Property Text270() As String
        Get
            Return _Text270
        End Get
        Set(ByVal Value As String)
            _Text270 = Value
        End Set
    End Property


    Public Property Message() As String
        Get
            Return _Message
        End Get
        Set(ByVal Value As String)
            _Message = Value
        End Set
    End Property

    Public Property EligibleDate() As System.Nullable(Of DateTime)
        Get
            Return _EligibleDate
        End Get
        Set(ByVal Value As System.Nullable(Of DateTime))
            _EligibleDate = Value
        End Set
    End Property

    Public Property PatientID() As System.Nullable(Of Decimal)
        Get
            Return _PatientID
        End Get
        Set(ByVal Value As System.Nullable(Of Decimal))
            _PatientID = Value
        End Set
    End Property
    ''' <summary>
    ''' String here, while Emdoen271Response keeps the claim number as Decimal.
    ''' </summary>
    Private _ClaimNumber As String
    Public Property ClaimNumber() As String
        Get
            Return _ClaimNumber
        End Get
        Set(ByVal value As String)
            _ClaimNumber = value
        End Set
    End Property
    Public Property ID271() As Decimal
        Get
            Return _ID271
        End Get
        Set(ByVal Value As Decimal)
            _ID271 = Value
        End Set
    End Property

    Public Property InsuranceName() As String
        Get
            Return _InsuranceName
        End Get
        Set(ByVal Value As String)
            _InsuranceName = Value
        End Set
    End Property

    Public Property N_InsuranceId() As Decimal
        Get
            Return _N_InsuranceId
        End Get
        Set(ByVal Value As Decimal)
            _N_InsuranceId = Value
        End Set
    End Property

    Public Property InActive() As Boolean
        Get
            Return _InActive
        End Get
        Set(ByVal Value As Boolean)
            _InActive = Value
        End Set
    End Property

    Public Property InActivationDate() As Date
        Get
            Return _InActivationDate
        End Get
        Set(ByVal value As Date)
            _InActivationDate = value
        End Set
    End Property

    Public Property ChangeActivationStatusBy() As String
        Get
            Return _ChangeActivationStatusBy
        End Get
        Set(ByVal value As String)
            _ChangeActivationStatusBy = value
        End Set
    End Property
    ''' <summary>
    ''' Stored exactly as given, with no length or content rule.
    ''' </summary>
    Public Property InactivationNotes() As String
        Get
            Return _InactivationNotes
        End Get

        Set(ByVal value As String)
            _InactivationNotes = value
        End Set
    End Property

End Class
