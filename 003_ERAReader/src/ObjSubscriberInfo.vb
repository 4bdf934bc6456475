''' <summary>
''' Subscriber (insured person) of a patient, as Demographic.UpdateSuscriberInfo sends it to
''' prc_UpdateSubscriberInfo1. Each property has the type of the SqlDbType it is sent as.
''' </summary>
Public Class ObjSubscriberInfo
    ''' <summary>
    ''' SubID is an Integer while SubscriberID and SubscriberID2 are Decimal, so assigning one of
    ''' those to SubID is a narrowing conversion that Option Strict rejects without CInt.
    ''' </summary>
    Public Property SubID As Integer
    Public Property SubType As String
    Public Property SubRel As String
    Public Property SubChartNum As String
    Public Property SubFN As String
    Public Property SubLN As String
    Public Property SubMN As String
    Public Property SubSN As String
    Public Property SubGender As String
    ''' <summary>
    ''' Date is a value type, so an unset SubDOB is 01/01/0001 rather than Nothing; the same holds
    ''' for SDT_Modified_ON.
    ''' </summary>
    Public Property SubDOB As Date
    Public Property SuubSSN As String
    Public Property SubADD1 As String
    Public Property SubADD2 As String
    Public Property SubCountry As String
    Public Property SubZipCode As String
    Public Property SubState As String
    Public Property SubCity As String
    Public Property SubPoBox As String
    Public Property SubPhone1 As String
    Public Property SubPhoneType1 As String
    Public Property SubPhone2 As String
    Public Property SubPhoneType2 As String
    Public Property SubPhone3 As String
    Public Property SubPhoneType3 As String
    Public Property VC_Handicaped As String
    Public Property VC_Handicaped_Note As String
    Public Property VC_Student_Status As String
    Public Property VC_Marital_Status As String
    Public Property SubEmail As String
    Public Property SubFax As String
    Public Property VC_Primery_Service_Provider As String
    Public Property VC_ModifiedBy_IDF As String
    Public Property SDT_Modified_ON As Date
    ''' <summary>
    ''' ClientID and the other Decimal ids below hold 0 when not set, since a Decimal cannot be
    ''' Nothing.
    ''' </summary>
    Public Property ClientID As Decimal
    Public Property VC_Coverage_Status As String
    Public Property VC_School_Name As String
    Public Property SubscriberID As Decimal
    Public Property SubscriberID2 As Decimal
    Public Property VC_Subscriber_Relationship2 As String
    Public Property VC_Guardian_Relationship As String
    Public Property N_Guardian_ID As Decimal
    Public Property RaceID As Decimal
    Public Property EthnicityID As Decimal
    Public Property LanguageID As Decimal
    Public Property DependantID As Decimal
End Class
