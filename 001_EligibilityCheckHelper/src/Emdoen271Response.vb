''' <summary>
''' Carries the data for one claim's eligibility check as plain get/set properties over private
''' fields, alongside a second class, Emdeon276Response, holding claim-status fields in the same
''' style; neither class validates, converts or computes anything. SetEligibilityClaimsBucket and
''' SetEligibilityClaimsBucketTriZetto create one Emdoen271Response per database row, fill it and
''' pass it to an EligibilityCheck method, the first choosing that method by _defaultChouse. Fields
''' the bucket methods never assign keep their .NET defaults: Nothing for strings, 0 for numbers,
''' False for flags and DateTime.MinValue for dates. Every property reads and writes exactly one
''' field, so a value set through one property never shows up in another.
''' </summary>
Public Class Emdoen271Response
#Region "Properties"
    ''' <summary>
    ''' Both dates of service are text as Convert.ToString rendered the row's DOS value, so their
    ''' format follows that value's type and the current culture; the bucket methods give them the
    ''' same value.
    ''' </summary>
    Private dosFrom As String
    Private dosTo As String
    ''' <summary>
    ''' Decimal, filled through Convert.ToDecimal; a null PatientID column throws before the object
    ''' is ever added to the list.
    ''' </summary>
    Private patientID As Decimal
    ''' <summary>
    ''' The bucket methods never assign it, so it is 0 after loading.
    ''' </summary>
    Private eqid As Integer 'equerytypeid
    Private patientLastName As String
    Private patientFirstName As String
    ''' <summary>
    ''' Kept as text as Convert.ToString rendered the PDOB column; nothing here parses it.
    ''' </summary>
    Private dob As String
    ''' <summary>
    ''' Integer, while Insurance.N_InsuranceId is Decimal; moving a value from there to here is a
    ''' narrowing conversion that throws outside Int32 range.
    ''' </summary>
    Private insID As Integer
    Private groupNumber As String
    Private policyNumber As String
    Private insName As String
    Private payerID As String
    ''' <summary>
    ''' The bucket methods set otherInsurance, e271Description and status to empty text on every
    ''' request; none of the three is read from the row.
    ''' </summary>
    Private otherInsurance As String
    ''' <summary>
    ''' Decimal here but String in Insurance and Emdeon276Response, so matching across classes needs
    ''' a conversion, and decimal text keeps its scale, e.g. 12.0 formats as "12.0" while a stored
    ''' "12" would not match as text.
    ''' </summary>
    Private claimNumber As Decimal
    Private e271Description As String
    Private clientID As Integer
    Private status As String
    ''' <summary>
    ''' Holds the decrypted ClientName, so the object carries plain text, not the stored cipher
    ''' text.
    ''' </summary>
    Private clientName As String
    Private rel As String
    Private gender As String
    ''' <summary>
    ''' npi and taxId hold plain text after loading whether or not the row flagged them as
    ''' encrypted, so nothing on this object records which form the database used.
    ''' </summary>
    Private npi As String
    Private taxId As String
    Private chartNumber As String
    Private claimCreatedBy As String
    Private desc As String
    Private eligibilityInquireType As String
    ''' <summary>
    ''' Other-insurance dates exist in two unrelated forms, these DateTime fields and the String
    ''' fields otherInsurance_StartDate and otherInsurance_EndDate; setting one pair leaves the
    ''' other untouched, and an unset DateTime reads as DateTime.MinValue rather than Nothing.
    ''' </summary>
    Private otherInsurancePolicyNumber As String
    Private otherInsuranceStartDate As DateTime
    Private otherInsuranceEndDate As DateTime
    ''' <summary>
    ''' Both flags start False, and the bucket methods set neither.
    ''' </summary>
    Private IsError As Boolean
    Private IsActive As Boolean
    Private InsurancePlan As String
    ''' <summary>
    ''' Exposed as _270Rquest; the bucket methods leave it Nothing.
    ''' </summary>
    Private e270Rquest As String
    ''' <summary>
    ''' Copied from the loginID given to the EligiblityClaimBucket constructor, so every request of
    ''' a run carries the same value.
    ''' </summary>
    Private LoginID As String
    Private otherHasOther As String
    ''' <summary>
    ''' Never set by the bucket methods, so it stays False even for items routed to
    ''' CheckEligibilityProcessTriZetto; routing reads defaultChouse instead.
    ''' </summary>
    Private Is_Trizetto As Boolean
    Private otherInsurance_StartDate As String
    Private otherInsurance_EndDate As String
    ''' <summary>
    ''' Routing key read from the DefaultChouse column; "RPA" and "Trizetto" select dedicated check
    ''' methods and any other text selects the general one.
    ''' </summary>
    Private defaultChouse As String
    ''' <summary>
    ''' Subscriber and dependent names are separate from patientFirstName and patientLastName and
    ''' are not filled by the bucket methods, so they are Nothing after loading.
    ''' </summary>
    Private vc_subscriber_fn As String
    Private vc_subscriber_ln As String
    Private vc_dependent_fn As String
    Private vc_dependent_ln As String
    ''' <summary>
    ''' Initializes nothing; every field starts at its type's default until a setter runs.
    ''' </summary>
    Public Sub New()
    End Sub
    Public Property _otherHasOther() As String
        Get
            Return otherHasOther
        End Get
        Set(ByVal value As String)
            otherHasOther = value
        End Set
    End Property
    Public Property _dosFrom() As String
        Get
            Return dosFrom
        End Get
        Set(ByVal Value As String)
            dosFrom = Value
        End Set
    End Property
    Public Property _dosTo() As String
        Get
            Return dosTo
        End Get
        Set(ByVal Value As String)
            dosTo = Value
        End Set
    End Property
    Public Property _patientID() As Decimal
        Get
            Return patientID
        End Get
        Set(ByVal Value As Decimal)
            patientID = Value
        End Set
    End Property
    Public Property _eqid() As Integer
        Get
            Return eqid
        End Get
        Set(ByVal Value As Integer)
            eqid = Value
        End Set
    End Property
    Public Property _patientLastName() As String
        Get
            Return patientLastName
        End Get
        Set(ByVal Value As String)
            patientLastName = Value
        End Set
    End Property
    Public Property _patientFirstName() As String
        Get
            Return patientFirstName
        End Get
        Set(ByVal Value As String)
            patientFirstName = Value
        End Set
    End Property
    Public Property _dob() As String
        Get
            Return dob
        End Get
        Set(ByVal Value As String)
            dob = Value
        End Set
    End Property
    Public Property _insID() As Integer
        Get
            Return insID
        End Get
        Set(ByVal Value As Integer)
            insID = Value
        End Set
    End Property
    Public Property _groupNumber() As String
        Get
            Return groupNumber
        End Get
        Set(ByVal Value As String)
            groupNumber = Value
        End Set
    End Property
    Public Property _policyNumber() As String
        Get
            Return policyNumber
        End Get
        Set(ByVal Value As String)
            policyNumber = Value
        End Set
    End Property
    Public Property _insName() As String
        Get
            Return insName
        End Get
        Set(ByVal Value As String)
            insName = Value
        End Set
    End Property
    Public Property _payerID() As String
        Get
            Return payerID
        End Get
        Set(ByVal Value As String)
            payerID = Value
        End Set
    End Property
    Public Property _otherInsurance() As String
        Get
            Return otherInsurance
        End Get
        Set(ByVal Value As String)
            otherInsurance = Value
        End Set
    End Property
    Public Property _claimNumber() As Decimal
        Get
            Return claimNumber
        End Get
        Set(ByVal Value As Decimal)
            claimNumber = Value
        End Set
    End Property
    Public Property _271Description() As String
        Get
            Return e271Description
        End Get
        Set(ByVal Value As String)
            e271Description = Value
        End Set
    End Property
    Public Property _clientID() As Integer
        Get
            Return clientID
        End Get
        Set(ByVal Value As Integer)
            clientID = Value
        End Set
    End Property
    Public Property _status() As String
        Get
            Return status
        End Get
        Set(ByVal Value As String)
            status = Value
        End Set
    End Property
    Public Property _clientName() As String
        Get
            Return clientName
        End Get
        Set(ByVal Value As String)
            clientName = Value
        End Set
    End Property
    Public Property _rel() As String
        Get
            Return rel
        End Get
        Set(ByVal Value As String)
            rel = Value
        End Set
    End Property
    Public Property _gender() As String
        Get
            Return gender
        End Get
        Set(ByVal Value As String)
            gender = Value
        End Set
    End Property
    Public Property _npi() As String
        Get
            Return npi
        End Get
        Set(ByVal Value As String)
            npi = Value
        End Set
    End Property
    Public Property _taxId() As String
        Get
            Return taxId
        End Get
        Set(ByVal Value As String)
            taxId = Value
        End Set
    End Property
    Public Property _chartNumber() As String
        Get
            Return chartNumber
        End Get
        Set(ByVal Value As String)
            chartNumber = Value
        End Set
    End Property
    Public Property _claimCreatedBy() As String
        Get
            Return claimCreatedBy
        End Get
        Set(ByVal Value As String)
            claimCreatedBy = Value
        End Set
    End Property
    Public Property _desc() As String
        Get
            Return desc
        End Get
        Set(ByVal Value As String)
            desc = Value
        End Set
    End Property
    Public Property _eligibilityInquireType() As String
        Get
            Return eligibilityInquireType
        End Get
        Set(ByVal Value As String)
            eligibilityInquireType = Value
        End Set
    End Property
    ''' <summary>
    ''' Typed Date over a DateTime field; in Visual Basic Date is the same type as System.DateTime,
    ''' so no conversion happens.
    ''' </summary>
    Public Property _otherInsuranceStartDate() As Date
        Get
            Return otherInsuranceStartDate
        End Get
        Set(ByVal value As Date)
            otherInsuranceStartDate = value
        End Set
    End Property
    Public Property _otherInsuranceEndDate() As Date
        Get
            Return otherInsuranceEndDate
        End Get
        Set(ByVal value As Date)
            otherInsuranceEndDate = value
        End Set
    End Property
    Public Property _otherInsurancePolicyNumber() As String
        Get
            Return otherInsurancePolicyNumber
        End Get
        Set(ByVal value As String)
            otherInsurancePolicyNumber = value
        End Set
    End Property
    Public Property _IsError() As Boolean
        Get
            Return IsError
        End Get
        Set(ByVal value As Boolean)
            IsError = value
        End Set
    End Property
    Public Property _IsActive() As Boolean
        Get
            Return IsActive
        End Get
        Set(ByVal value As Boolean)
            IsActive = value
        End Set
    End Property
    Public Property _InsurancePlan() As String
        Get
            Return InsurancePlan
        End Get
        Set(ByVal value As String)
            InsurancePlan = value
        End Set
    End Property
    Public Property _270Rquest() As String
        Get
            Return e270Rquest
        End Get
        Set(ByVal value As String)
            e270Rquest = value
        End Set
    End Property
    Public Property _LoginID() As String
        Get
            Return LoginID
        End Get
        Set(ByVal value As String)
            LoginID = value
        End Set
    End Property
    Public Property _Is_Trizetto() As Boolean
        Get
            Return Is_Trizetto
        End Get
        Set(ByVal value As Boolean)
            Is_Trizetto = value
        End Set
    End Property
    ''' <summary>
    ''' String twin of _otherInsuranceStartDate with its own field; a caller converting between the
    ''' two must parse or format the value itself.
    ''' </summary>
    Public Property _otherInsurance_StartDate() As String
        Get
            Return otherInsurance_StartDate
        End Get
        Set(ByVal value As String)
            otherInsurance_StartDate = value
        End Set
    End Property
    Public Property _otherInsurance_EndDate() As String
        Get
            Return otherInsurance_EndDate
        End Get
        Set(ByVal value As String)
            otherInsurance_EndDate = value
        End Set
    End Property
    Public Property _defaultChouse() As String
        Get
            Return defaultChouse
        End Get
        Set(ByVal value As String)
            defaultChouse = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the underscore-prefixed properties, these four and the therapy amounts below use
    ''' plain names, yet they behave the same way: one field each and no checks.
    ''' </summary>
    Public Property Subscriber_FN() As String
        Get
            Return vc_subscriber_fn
        End Get
        Set(value As String)
            vc_subscriber_fn = value
        End Set
    End Property
    Public Property Subscriber_LN() As String
        Get
            Return vc_subscriber_ln
        End Get
        Set(value As String)
            vc_subscriber_ln = value
        End Set
    End Property
    Public Property Dependent_FN() As String
        Get
            Return vc_dependent_fn
        End Get
        Set(value As String)
            vc_dependent_fn = value
        End Set
    End Property
    Public Property Dependent_LN() As String
        Get
            Return vc_dependent_ln
        End Get
        Set(value As String)
            vc_dependent_ln = value
        End Set
    End Property
    ''' <summary>
    ''' Decimal amounts default to 0, so an unset amount and a real zero look the same to a reader.
    ''' </summary>
    Private _Physical_Therapy_Amtused As Decimal
    Private _Occupational_Therapy_Amtused As Decimal
    Public Property Physical_Therapy_Amtused() As Decimal
        Get
            Return _Physical_Therapy_Amtused
        End Get
        Set(ByVal value As Decimal)
            _Physical_Therapy_Amtused = value
        End Set
    End Property
    Public Property Occupational_Therapy_Amtused() As Decimal
        Get
            Return _Occupational_Therapy_Amtused
        End Get
        Set(ByVal value As Decimal)
            _Occupational_Therapy_Amtused = value
        End Set
    End Property
#End Region
End Class
''' <summary>
''' Claim-status holder in the same style: private string fields behind underscore-prefixed
''' properties, with three values also exposed as public fields.
''' </summary>
Public Class Emdeon276Response
#Region "Properties"
    Private ClaimNumber As String
    Private InsuranceName As String
    Private PayerID As String
    Private DOS As String
    Private ClientName As String
    Private ProviderLastName As String
    Private ProviderFirstName As String
    Private ProviderCredentilas As String
    Private ProviderName As String
    Private ClientTaxId As String
    Private ProviderNPI As String
    ''' <summary>
    ''' DOB, Gender and RelationShip are plain text with no format or allowed-value check.
    ''' </summary>
    Private DOB As String
    Private Gender As String
    Private RelationShip As String
    ''' <summary>
    ''' Subscriber and dependent names and policy numbers are separate fields, and nothing here
    ''' copies values between the two sets.
    ''' </summary>
    Private SubScriberLastName As String
    Private SubScriberFirstName As String
    Private SubscriberPolicyNumber As String
    Private DependentFirstName As String
    Private DependentLastName As String
    Private DependentPolicyNumber As String
    Private ClaimStatusTrackingNumber As String
    Private PatientControlNumber As String
    ''' <summary>
    ''' ChargeAmount, MinDos and MaxDos are text, so no numeric or date parsing happens here and
    ''' whatever format the caller supplies is kept.
    ''' </summary>
    Private ChargeAmount As String
    Private MinDos As String
    Private MaxDos As String
    Private ClearingHouseTraceNo As String
    Private GroupNumber As String
    Private VC276Request As String
    Private VC277Response As String
    Private IsError As Boolean
    Private LoginID As String
    ''' <summary>
    ''' Request276ID, ClientId and PatientID are public fields that also back _Request276ID,
    ''' _ClientId and _PatientID, so writing through either name changes the same value; ClientId is
    ''' Decimal here but Integer in Emdoen271Response.
    ''' </summary>
    Public Request276ID As Decimal
    Public ClientId As Decimal
    Public PatientID As Decimal

#End Region
    ''' <summary>
    ''' Leaves every field at its default: Nothing for strings, 0 for the Decimal IDs and False for
    ''' IsError.
    ''' </summary>
    Public Sub New()
    End Sub
    Public Property _ClaimNumber() As String
        Get
            Return ClaimNumber
        End Get
        Set(ByVal Value As String)
            ClaimNumber = Value
        End Set
    End Property
    Public Property _InsuranceName() As String
        Get
            Return InsuranceName
        End Get
        Set(ByVal Value As String)
            InsuranceName = Value
        End Set
    End Property
    Public Property _PayerID() As String
        Get
            Return PayerID
        End Get
        Set(ByVal Value As String)
            PayerID = Value
        End Set
    End Property
    Public Property _DOS() As String
        Get
            Return DOS
        End Get
        Set(ByVal Value As String)
            DOS = Value
        End Set
    End Property
    Public Property _ClientName() As String
        Get
            Return ClientName
        End Get
        Set(ByVal Value As String)
            ClientName = Value
        End Set
    End Property
    Public Property _ProviderLastName() As String
        Get
            Return ProviderLastName
        End Get
        Set(ByVal Value As String)
            ProviderLastName = Value
        End Set
    End Property
    Public Property _ProviderFirstName() As String
        Get
            Return ProviderFirstName
        End Get
        Set(ByVal Value As String)
            ProviderFirstName = Value
        End Set
    End Property
    Public Property _ProviderCredentilas() As String
        Get
            Return ProviderCredentilas
        End Get
        Set(ByVal Value As String)
            ProviderCredentilas = Value
        End Set
    End Property
    Public Property _ProviderName() As String
        Get
            Return ProviderName
        End Get
        Set(ByVal Value As String)
            ProviderName = Value
        End Set
    End Property
    Public Property _ClientTaxId() As String
        Get
            Return ClientTaxId
        End Get
        Set(ByVal Value As String)
            ClientTaxId = Value
        End Set
    End Property
    Public Property _ProviderNPI() As String
        Get
            Return ProviderNPI
        End Get
        Set(ByVal Value As String)
            ProviderNPI = Value
        End Set
    End Property
    Public Property _DOB() As String
        Get
            Return DOB
        End Get
        Set(ByVal Value As String)
            DOB = Value
        End Set
    End Property
    Public Property _Gender() As String
        Get
            Return Gender
        End Get
        Set(ByVal Value As String)
            Gender = Value
        End Set
    End Property
    Public Property _RelationShip() As String
        Get
            Return RelationShip
        End Get
        Set(ByVal Value As String)
            RelationShip = Value
        End Set
    End Property
    Public Property _SubScriberLastName() As String
        Get
            Return SubScriberLastName
        End Get
        Set(ByVal Value As String)
            SubScriberLastName = Value
        End Set
    End Property
    Public Property _SubScriberFirstName() As String
        Get
            Return SubScriberFirstName
        End Get
        Set(ByVal Value As String)
            SubScriberFirstName = Value
        End Set
    End Property
    Public Property _SubscriberPolicyNumber() As String
        Get
            Return SubscriberPolicyNumber
        End Get
        Set(ByVal Value As String)
            SubscriberPolicyNumber = Value
        End Set
    End Property
    Public Property _DependentFirstName() As String
        Get
            Return DependentFirstName
        End Get
        Set(ByVal Value As String)
            DependentFirstName = Value
        End Set
    End Property
    Public Property _DependentLastName() As String
        Get
            Return DependentLastName
        End Get
        Set(ByVal Value As String)
            DependentLastName = Value
        End Set
    End Property
    Public Property _DependentPolicyNumber() As String
        Get
            Return DependentPolicyNumber
        End Get
        Set(ByVal Value As String)
            DependentPolicyNumber = Value
        End Set
    End Property
    Public Property _ClaimStatusTrackingNumber() As String
        Get
            Return ClaimStatusTrackingNumber
        End Get
        Set(ByVal Value As String)
            ClaimStatusTrackingNumber = Value
        End Set
    End Property
    Public Property _PatientControlNumber() As String
        Get
            Return PatientControlNumber
        End Get
        Set(ByVal Value As String)
            PatientControlNumber = Value
        End Set
    End Property
    Public Property _ChargeAmount() As String
        Get
            Return ChargeAmount
        End Get
        Set(ByVal Value As String)
            ChargeAmount = Value
        End Set
    End Property
    Public Property _MinDos() As String
        Get
            Return MinDos
        End Get
        Set(ByVal Value As String)
            MinDos = Value
        End Set
    End Property
    Public Property _MaxDos() As String
        Get
            Return MaxDos
        End Get
        Set(ByVal Value As String)
            MaxDos = Value
        End Set
    End Property
    Public Property _ClearingHouseTraceNo() As String
        Get
            Return ClearingHouseTraceNo
        End Get
        Set(ByVal Value As String)
            ClearingHouseTraceNo = Value
        End Set
    End Property
    Public Property _GroupNumber() As String
        Get
            Return GroupNumber
        End Get
        Set(ByVal Value As String)
            GroupNumber = Value
        End Set
    End Property

    ''' <summary>
    ''' Request and response text are stored exactly as given; nothing here parses or checks them.
    ''' </summary>
    Public Property _VC276Request() As String
        Get
            Return VC276Request
        End Get
        Set(ByVal Value As String)
            VC276Request = Value
        End Set
    End Property
    Public Property _VC277Response() As String
        Get
            Return VC277Response
        End Get
        Set(ByVal value As String)
            VC277Response = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to False, and nothing in this class sets it.
    ''' </summary>
    Public Property _IsError() As Boolean
        Get
            Return IsError
        End Get
        Set(ByVal value As Boolean)
            IsError = value
        End Set
    End Property
    Public Property _LoginID() As String
        Get
            Return LoginID
        End Get
        Set(ByVal value As String)
            LoginID = value
        End Set
    End Property
    Public Property _Request276ID() As Decimal
        Get
            Return Request276ID
        End Get
        Set(ByVal value As Decimal)
            Request276ID = value
        End Set
    End Property
    Public Property _ClientId() As Decimal
        Get
            Return ClientId
        End Get
        Set(ByVal value As Decimal)
            ClientId = value
        End Set
    End Property
    Public Property _PatientID() As Decimal
        Get
            Return PatientID
        End Get
        Set(ByVal value As Decimal)
            PatientID = value
        End Set
    End Property
End Class
