''' <summary>
''' Holds one service line of a claim's status: ProcedureCode, Modifier1 to Modifier4 plus a
''' combined Modifiers string, line charge, payment and units, category and status codes, a
''' DateForm/DateTo pair, and CptStatus with its description. Every value is a String with a plain
''' get/set and no checks. This includes amounts, units, dates and the EDI277ResponseIDF and
''' N_277IDF identifiers, unlike the Decimal IDs in the other 277 types, so matching against those
''' IDs needs a conversion. Nothing keeps Modifiers in step with the four separate modifier fields,
''' so code that changes one must update the other itself.
''' </summary>
Public Class EDI277ResposnseCptDetails
    Private _EDI277ResponseIDF As String
    Private _ProcedureCode As String
    Private _Modifier1 As String
    Private _Modifier2 As String
    Private _Modifier3 As String
    Private _Modifier4 As String
    Private _LineItemChargeAmount As String
    Private _LineItemPaymentAmount As String
    Private _LineItemunits As String
    Private _ClaimStatusCategoryCode As String
    Private _ClaimStatusCode As String
    Private _DateForm As String
    Private _DateTo As String
    Private _N_277IDF As String
    Private _Modifiers As String
    Private _CptStatus As String
    Private _CptStatusDescription As String

    Public Property EDI277ResponseIDF As String
        Get
            Return _EDI277ResponseIDF
        End Get
        Set(value As String)
            _EDI277ResponseIDF = value
        End Set
    End Property

    Public Property ProcedureCode As String
        Get
            Return _ProcedureCode
        End Get
        Set(value As String)
            _ProcedureCode = value
        End Set
    End Property

    Public Property Modifier1 As String
        Get
            Return _Modifier1
        End Get
        Set(value As String)
            _Modifier1 = value
        End Set
    End Property

    Public Property Modifier2 As String
        Get
            Return _Modifier2
        End Get
        Set(value As String)
            _Modifier2 = value
        End Set
    End Property

    Public Property Modifier3 As String
        Get
            Return _Modifier3
        End Get
        Set(value As String)
            _Modifier3 = value
        End Set
    End Property

    Public Property Modifier4 As String
        Get
            Return _Modifier4
        End Get
        Set(value As String)
            _Modifier4 = value
        End Set
    End Property

    Public Property LineItemChargeAmount As String
        Get
            Return _LineItemChargeAmount
        End Get
        Set(value As String)
            _LineItemChargeAmount = value
        End Set
    End Property

    Public Property LineItemPaymentAmount As String
        Get
            Return _LineItemPaymentAmount
        End Get
        Set(value As String)
            _LineItemPaymentAmount = value
        End Set
    End Property

    Public Property LineItemunits As String
        Get
            Return _LineItemunits
        End Get
        Set(value As String)
            _LineItemunits = value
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

    Public Property DateForm As String
        Get
            Return _DateForm
        End Get
        Set(value As String)
            _DateForm = value
        End Set
    End Property

    Public Property DateTo As String
        Get
            Return _DateTo
        End Get
        Set(value As String)
            _DateTo = value
        End Set
    End Property

    Public Property N_277IDF As String
        Get
            Return _N_277IDF
        End Get
        Set(value As String)
            _N_277IDF = value
        End Set
    End Property

    Public Property Modifiers As String
        Get
            Return _Modifiers
        End Get
        Set(value As String)
            _Modifiers = value
        End Set
    End Property

    Public Property CptStatus As String
        Get
            Return _CptStatus
        End Get
        Set(value As String)
            _CptStatus = value
        End Set
    End Property

    Public Property CptStatusDescription As String
        Get
            Return _CptStatusDescription
        End Get
        Set(value As String)
            _CptStatusDescription = value
        End Set
    End Property
End Class
