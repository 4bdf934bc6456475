Imports Microsoft.VisualBasic
Imports System.Web.Mail
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Web
Imports ERAReader.BO
''' <summary>
''' Saves and reads patient demographic records in SQL Server through stored procedures and a few
''' inline SQL statements, using the connection, command, adapter, parameter and data set fields
''' inherited from SQLDBClass. Callers fill the private fields through the write-only p_ setters and
''' the three nullable ID properties, then call InsertPatient, UpdatePatient, an insurance update or
''' DeletePatient; each of these opens its own connection, runs one command inside a transaction and
''' closes the connection in its Finally block. Each Get function builds a new DataSet from one
''' procedure or query and returns it. Errors raised inside a method's Try block are caught and
''' stored in _strException, which callers read through GetException, instead of being thrown.
''' Another group of methods sets and clears per-user edit marks on tbl_Patient rows and manages
''' rows in tbl_Session_Master.
''' </summary>
Public Class Demographic
    Inherits SQLDBClass
    Private _isDisposed As [Boolean] = False
    ''' <summary>
    ''' Holds the formatted text of the most recent caught failure. Every catch block in the class
    ''' overwrites it, and no successful call resets it. A message left by an earlier failed call
    ''' therefore stays visible after later calls succeed, so callers should read it through
    ''' GetException straight after the call they care about.
    ''' </summary>
    Public _strException As String

    Public PAID As Integer
    Private _N_Patient_ID As Integer
    Private _N_Client_IDF As Integer
    Private _VC_School_Name As String
    Private _VC_Type As String
    Private _VC_Subscriber_Relationship As String
    Private _VC_Subscriber_Relationship2 As String
    Private _VC_Guardian_Relationship As String
    ''' <summary>
    ''' These integer IDs treat 0 as "not set": the insert and update methods compare them with
    ''' Nothing, which for Integer means 0, and send DBNull instead. A real ID of 0 can therefore
    ''' never be stored through these fields.
    ''' </summary>
    Private _N_Subscriber_ID As Integer
    Private _N_Subscriber_ID2 As Integer
    Private _N_Guardian_ID As Integer
    ''' <summary>
    ''' These DateTime fields start at the default DateTime value. InsertPatient and UpdatePatient
    ''' send DBNull for any of them still holding that default, so leaving a date unset stores NULL
    ''' rather than a year-one date.
    ''' </summary>
    Private _SDT_Signature_Date As DateTime
    Private _VC_Chart_Number As String
    Private _VC_Coverage_Status As String
    Private _VC_First_Name As String
    Private _VC_Last_Name As String
    Private _VC_Middle_Name As String
    Private _VC_Suffix_Name As String
    Private _VC_Gender As String
    Private _SDT_DOB As DateTime
    Private _VC_SSNumber As String
    Private _VC_Handicaped As String
    Private _VC_Handicaped_Note As String
    Private _VC_Student_Status As String
    Private _VC_Marital_Status As String
    Private _VC_Address_1 As String
    Private _VC_Address_2 As String
    Private _VC_Country As String
    Private _VC_PO_Box As String
    Private _VC_Zip_Code As String
    Private _VC_State As String
    Private _VC_City As String
    Private _VC_Phone1 As String
    Private _VC_Phone_Type1 As String
    Private _VC_Phone2 As String
    Private _VC_Phone_Type2 As String
    Private _VC_Phone3 As String
    Private _VC_Phone_Type3 As String
    Private _VC_Fax As String
    Private _VC_Email As String
    Private _VC_Primery_Service_Provider As String
    Private _VC_CreatedBy_IDF As String
    Private _SD_Created_ON As DateTime
    Private _VC_ModifiedBy_IDF As String
    Private _SDT_Modified_ON As DateTime
    ''' <summary>
    ''' Related records are passed as triples: a schema string, an integer map value and the
    ''' document text. Which procedure receives which triple depends on the method: InsertPatient
    ''' and UpdatePatient each send only some of the groups declared here, and UpdatePatient alone
    ''' sends the Images triple.
    ''' </summary>
    Private _strXMLSchemaForAlterAddress As String
    Private _nXMLMapAlterAddress As Integer
    Private _strXMLDocAlterAddress As String
    Private _strXMLSchemaForEmergencyContact As String
    Private _nXMLMapEmergencyContact As Integer
    Private _strXMLDocEmergencyContact As String
    Private _strXMLSchemaForEmployer As String
    Private _nXMLMapEmployer As Integer
    Private _strXMLDocEmployer As String
    Private _strXMLSchemaForGuarantor As String
    Private _nXMLMapGuarantor As Integer
    Private _strXMLDocGuarantor As String
    Private _strXMLSchemaForPSP As String
    Private _nXMLMapPSP As Integer
    Private _strXMLDocPSP As String
    Private _strXMLSchemaForOtherProvider As String
    Private _nXMLMapOtherProvider As Integer
    Private _strXMLDocOtherProvider As String
    Private _strXMLSchemaForSubscriber As String
    Private _nXMLMapSubscriber As Integer
    Private _strXMLDocSubscriber As String
    Private _strXMLSchemaForPCP As String
    Private _nXMLMapPCP As Integer
    Private _strXMLDocPCP As String
    Private _strXMLSchemaForInsurance As String
    Private _nXMLMapInsurance As Integer
    Private _strXMLDocInsurance As String
    Private _strXMLSchemaForImages As String
    Private _nXMLMapImages As Integer
    Private _strXMLDocImages As String
    Private _strXMLSchemaForDocs As String
    Private _nXMLMapDocs As Integer
    Private _strXMLDocDocs As String
    ''' <summary>
    ''' Held as Integer but sent as a Bit parameter, so the value goes through SqlClient's
    ''' conversion to a boolean when the command runs.
    ''' </summary>
    Private _bIsInActive As Integer
    Private _bIsIxtavio As Integer

    ''' <summary>
    ''' Nullable, unlike the other ID fields, so "no value" is Nothing rather than 0. These are the
    ''' only fields that callers can both read and write.
    ''' </summary>
    Private _RaceId As Integer?
    Private _EthnicityId As Integer?
    Private _LanguageId As Integer?


    ''' <summary>
    ''' The getter lets callers read back the value before saving. When it is Nothing, boxing it for
    ''' a parameter Value gives a null reference, not DBNull.Value as the date and subscriber fields
    ''' use.
    ''' </summary>
    Public Property RaceId() As Integer?
        Get
            Return _RaceId
        End Get
        Set(ByVal value As Integer?)
            _RaceId = value
        End Set
    End Property

    Public Property EthnicityId() As Integer?
        Get
            Return _EthnicityId
        End Get
        Set(ByVal value As Integer?)
            _EthnicityId = value
        End Set
    End Property

    Public Property LanguageId() As Integer?
        Get
            Return (_LanguageId)
        End Get
        Set(ByVal value As Integer?)
            _LanguageId = value
        End Set
    End Property


    ''' <summary>
    ''' Only stores the connection string in the inherited field; no connection is opened here.
    ''' Every data method creates its own SqlConnection from this string, so one instance can run
    ''' many calls one after another, each on a fresh connection.
    ''' </summary>
    Public Sub New(ByVal ConnectionString As String)
        strConnectionString = ConnectionString
    End Sub
    ''' <summary>
    ''' The p_ properties are write-only, so values set on an instance cannot be read back through
    ''' the class; they reach the database only when a save method builds its parameters from the
    ''' backing fields. A property left unset sends its default: Nothing for strings, 0 for
    ''' integers, and DBNull for the dates and subscriber or guardian IDs that are checked.
    ''' </summary>
    Public WriteOnly Property p_N_Patient_ID() As Integer
        Set(ByVal Value As Integer)
            _N_Patient_ID = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_School_Name() As String
        Set(ByVal Value As String)
            _VC_School_Name = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Type() As String
        Set(ByVal Value As String)
            _VC_Type = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Subscriber_Relationship() As String
        Set(ByVal Value As String)
            _VC_Subscriber_Relationship = Value
        End Set
    End Property
    Public WriteOnly Property p_N_Subscriber_ID() As Integer
        Set(ByVal Value As Integer)
            _N_Subscriber_ID = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Subscriber_Relationship2() As String
        Set(ByVal Value As String)
            _VC_Subscriber_Relationship2 = Value
        End Set
    End Property
    Public WriteOnly Property p_N_Subscriber_ID2() As Integer
        Set(ByVal Value As Integer)
            _N_Subscriber_ID2 = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Guardian_Relationship() As String
        Set(ByVal Value As String)
            _VC_Guardian_Relationship = Value
        End Set
    End Property
    Public WriteOnly Property p_N_Guardian_ID() As Integer
        Set(ByVal Value As Integer)
            _N_Guardian_ID = Value
        End Set
    End Property
    Public WriteOnly Property p_N_Client_IDF() As Integer
        Set(ByVal Value As Integer)
            _N_Client_IDF = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Chart_Number() As String
        Set(ByVal Value As String)
            _VC_Chart_Number = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Coverage_Status() As String
        Set(ByVal Value As String)
            _VC_Coverage_Status = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_First_Name() As String
        Set(ByVal Value As String)
            _VC_First_Name = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Last_Name() As String
        Set(ByVal Value As String)
            _VC_Last_Name = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Middle_Name() As String
        Set(ByVal Value As String)
            _VC_Middle_Name = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Suffix_Name() As String
        Set(ByVal Value As String)
            _VC_Suffix_Name = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Gender() As String
        Set(ByVal Value As String)
            _VC_Gender = Value
        End Set
    End Property
    Public WriteOnly Property p_SDT_DOB() As DateTime
        Set(ByVal Value As DateTime)
            _SDT_DOB = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_SSNumber() As String
        Set(ByVal Value As String)
            _VC_SSNumber = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Handicaped() As String
        Set(ByVal Value As String)
            _VC_Handicaped = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Handicaped_Note() As String
        Set(ByVal Value As String)
            _VC_Handicaped_Note = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Student_Status() As String
        Set(ByVal Value As String)
            _VC_Student_Status = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Marital_Status() As String
        Set(ByVal Value As String)
            _VC_Marital_Status = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Address_1() As String
        Set(ByVal Value As String)
            _VC_Address_1 = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Address_2() As String
        Set(ByVal Value As String)
            _VC_Address_2 = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Country() As String
        Set(ByVal Value As String)
            _VC_Country = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_PO_Box() As String
        Set(ByVal Value As String)
            _VC_PO_Box = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Zip_Code() As String
        Set(ByVal Value As String)
            _VC_Zip_Code = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_State() As String
        Set(ByVal Value As String)
            _VC_State = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_City() As String
        Set(ByVal Value As String)
            _VC_City = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Phone1() As String
        Set(ByVal Value As String)
            _VC_Phone1 = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Phone_Type1() As String
        Set(ByVal Value As String)
            _VC_Phone_Type1 = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Phone2() As String
        Set(ByVal Value As String)
            _VC_Phone2 = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Phone_Type2() As String
        Set(ByVal Value As String)
            _VC_Phone_Type2 = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Phone3() As String
        Set(ByVal Value As String)
            _VC_Phone3 = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Phone_Type3() As String
        Set(ByVal Value As String)
            _VC_Phone_Type3 = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Fax() As String
        Set(ByVal Value As String)
            _VC_Fax = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Email() As String
        Set(ByVal Value As String)
            _VC_Email = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Primery_Service_Provider() As String
        Set(ByVal Value As String)
            _VC_Primery_Service_Provider = Value
        End Set
    End Property
    ''' <summary>
    ''' Only InsertPatient sends the created-by and created-on values; UpdatePatient passes
    ''' modified-by and modified-on but not these two.
    ''' </summary>
    Public WriteOnly Property p_VC_CreatedBy_IDF() As String
        Set(ByVal Value As String)
            _VC_CreatedBy_IDF = Value
        End Set
    End Property
    Public WriteOnly Property p_SD_Created_ON() As DateTime
        Set(ByVal Value As DateTime)
            _SD_Created_ON = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_ModifiedBy_IDF() As String
        Set(ByVal Value As String)
            _VC_ModifiedBy_IDF = Value
        End Set
    End Property
    Public WriteOnly Property p_SDT_Modified_ON() As DateTime
        Set(ByVal Value As DateTime)
            _SDT_Modified_ON = Value
        End Set
    End Property
    Public WriteOnly Property p_SDT_Signature_Date() As DateTime
        Set(ByVal Value As DateTime)
            _SDT_Signature_Date = Value
        End Set
    End Property
    ''' <summary>
    ''' Each group below sets one part of a schema, map and document triple. The three parts of a
    ''' group should be set together, because the save methods send all three of a group in one
    ''' pass.
    ''' </summary>
    Public WriteOnly Property p_XMLSchemaForAlterAddress() As String
        Set(ByVal Value As String)
            _strXMLSchemaForAlterAddress = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLMappingForAlterAddress() As Integer
        Set(ByVal Value As Integer)
            _nXMLMapAlterAddress = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLDocumentForAlterAddress() As String
        Set(ByVal Value As String)
            _strXMLDocAlterAddress = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLSchemaForEmergencyContact() As String
        Set(ByVal Value As String)
            _strXMLSchemaForEmergencyContact = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLMappingForEmergencyContact() As Integer
        Set(ByVal Value As Integer)
            _nXMLMapEmergencyContact = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLDocumentForEmergencyContact() As String
        Set(ByVal Value As String)
            _strXMLDocEmergencyContact = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLSchemaForEmployer() As String
        Set(ByVal Value As String)
            _strXMLSchemaForEmployer = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLMappingForEmployer() As Integer
        Set(ByVal Value As Integer)
            _nXMLMapEmployer = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLDocumentForEmployer() As String
        Set(ByVal Value As String)
            _strXMLDocEmployer = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLSchemaForGuarantor() As String
        Set(ByVal Value As String)
            _strXMLSchemaForGuarantor = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLMappingForGuarantor() As Integer
        Set(ByVal Value As Integer)
            _nXMLMapGuarantor = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLDocumentForGuarantor() As String
        Set(ByVal Value As String)
            _strXMLDocGuarantor = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLSchemaForPSP() As String
        Set(ByVal Value As String)
            _strXMLSchemaForPSP = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLMappingForPSP() As Integer
        Set(ByVal Value As Integer)
            _nXMLMapPSP = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLDocumentForPSP() As String
        Set(ByVal Value As String)
            _strXMLDocPSP = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLSchemaForOtherProvider() As String
        Set(ByVal Value As String)
            _strXMLSchemaForOtherProvider = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLMappingForOtherProvider() As Integer
        Set(ByVal Value As Integer)
            _nXMLMapOtherProvider = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLDocumentForOtherProvider() As String
        Set(ByVal Value As String)
            _strXMLDocOtherProvider = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLSchemaForSubscriber() As String
        Set(ByVal Value As String)
            _strXMLSchemaForSubscriber = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLMappingForSubscriber() As Integer
        Set(ByVal Value As Integer)
            _nXMLMapSubscriber = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLDocumentForSubscriber() As String
        Set(ByVal Value As String)
            _strXMLDocSubscriber = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLSchemaForPCP() As String
        Set(ByVal Value As String)
            _strXMLSchemaForPCP = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLMappingForPCP() As Integer
        Set(ByVal Value As Integer)
            _nXMLMapPCP = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLDocumentForPCP() As String
        Set(ByVal Value As String)
            _strXMLDocPCP = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLSchemaForInsurance() As String
        Set(ByVal Value As String)
            _strXMLSchemaForInsurance = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLMappingForInsurance() As Integer
        Set(ByVal Value As Integer)
            _nXMLMapInsurance = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLDocumentForInsurance() As String
        Set(ByVal Value As String)
            _strXMLDocInsurance = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLSchemaForImages() As String
        Set(ByVal Value As String)
            _strXMLSchemaForImages = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLMappingForImages() As Integer
        Set(ByVal Value As Integer)
            _nXMLMapImages = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLDocumentForImages() As String
        Set(ByVal Value As String)
            _strXMLDocImages = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLSchemaForDocs() As String
        Set(ByVal Value As String)
            _strXMLSchemaForDocs = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLMappingForDocs() As Integer
        Set(ByVal Value As Integer)
            _nXMLMapDocs = Value
        End Set
    End Property
    Public WriteOnly Property p_XMLDocumentForDocs() As String
        Set(ByVal Value As String)
            _strXMLDocDocs = Value
        End Set
    End Property
    Public WriteOnly Property p_B_Is_InActive() As Integer
        Set(ByVal Value As Integer)
            _bIsInActive = Value
        End Set
    End Property
    Public WriteOnly Property p_B_Is_Ixtavio() As Integer
        Set(ByVal Value As Integer)
            _bIsIxtavio = Value
        End Set
    End Property

    Public Sub InsertPatient()
        Dim objTrans As SqlTransaction
        Try
            sqlCon = New SqlConnection(strConnectionString)
            sqlCmd = New SqlCommand("prc_I_tbl_Patient", sqlCon)
            sqlCmd.CommandType = CommandType.StoredProcedure
            'Return value
            sqlJobparam = sqlCmd.Parameters.Add("@Return", SqlDbType.Int)
            ' Declared as Output, so the procedure must assign it. Its value is read at the end
            ' and converted to Integer for PAID.
            sqlJobparam.Direction = ParameterDirection.Output
            ' The patient ID is sent even on insert, so a caller reusing an instance after an
            ' earlier update passes that earlier ID unless it resets p_N_Patient_ID.
            sqlCmd.Parameters.Add("@N_Patient_ID", SqlDbType.Int).Value = _N_Patient_ID

            '--------------------------------------------------------------------level 1
            sqlCmd.Parameters.Add("@N_Client_IDF", SqlDbType.Int).Value = _N_Client_IDF
            sqlCmd.Parameters.Add("@VC_Chart_Number", SqlDbType.VarChar).Value = _VC_Chart_Number
            sqlCmd.Parameters.Add("@VC_Coverage_Status", SqlDbType.VarChar).Value = _VC_Coverage_Status
            sqlCmd.Parameters.Add("@VC_First_Name", SqlDbType.VarChar).Value = _VC_First_Name
            sqlCmd.Parameters.Add("@VC_Last_Name", SqlDbType.VarChar).Value = _VC_Last_Name
            sqlCmd.Parameters.Add("@VC_Middle_Name", SqlDbType.VarChar).Value = _VC_Middle_Name
            sqlCmd.Parameters.Add("@VC_Suffix_Name", SqlDbType.VarChar).Value = _VC_Suffix_Name
            sqlCmd.Parameters.Add("@VC_Gender", SqlDbType.VarChar).Value = _VC_Gender

            ' Comparing a DateTime with Nothing compares it with the default DateTime. For
            ' example, an instance where p_SDT_DOB was never set sends DBNull; one set to a real
            ' birth date sends that date as SmallDateTime.
            If _SDT_DOB <> Nothing Then
                sqlCmd.Parameters.Add("@SDT_DOB", SqlDbType.SmallDateTime).Value = _SDT_DOB
            Else
                sqlCmd.Parameters.Add("@SDT_DOB", SqlDbType.SmallDateTime).Value = DBNull.Value
            End If

            sqlCmd.Parameters.Add("@VC_SSNumber", SqlDbType.VarChar).Value = _VC_SSNumber
            sqlCmd.Parameters.Add("@VC_Handicaped", SqlDbType.VarChar).Value = _VC_Handicaped
            sqlCmd.Parameters.Add("@VC_Handicaped_Note", SqlDbType.VarChar).Value = _VC_Handicaped_Note
            sqlCmd.Parameters.Add("@VC_Student_Status", SqlDbType.VarChar).Value = _VC_Student_Status
            sqlCmd.Parameters.Add("@VC_Marital_Status", SqlDbType.VarChar).Value = _VC_Marital_Status
            sqlCmd.Parameters.Add("@VC_Address_1", SqlDbType.VarChar).Value = _VC_Address_1
            sqlCmd.Parameters.Add("@VC_Address_2", SqlDbType.VarChar).Value = _VC_Address_2
            sqlCmd.Parameters.Add("@VC_Country", SqlDbType.VarChar).Value = _VC_Country
            sqlCmd.Parameters.Add("@VC_PO_Box", SqlDbType.VarChar).Value = _VC_PO_Box
            sqlCmd.Parameters.Add("@VC_Zip_Code", SqlDbType.VarChar).Value = _VC_Zip_Code
            sqlCmd.Parameters.Add("@VC_State", SqlDbType.VarChar).Value = _VC_State
            sqlCmd.Parameters.Add("@VC_City", SqlDbType.VarChar).Value = _VC_City
            sqlCmd.Parameters.Add("@VC_Phone1", SqlDbType.VarChar).Value = _VC_Phone1
            sqlCmd.Parameters.Add("@VC_Phone_Type1", SqlDbType.VarChar).Value = _VC_Phone_Type1
            sqlCmd.Parameters.Add("@VC_Phone2", SqlDbType.VarChar).Value = _VC_Phone2
            sqlCmd.Parameters.Add("@VC_Phone_Type2", SqlDbType.VarChar).Value = _VC_Phone_Type2
            sqlCmd.Parameters.Add("@VC_Phone3", SqlDbType.VarChar).Value = _VC_Phone3
            sqlCmd.Parameters.Add("@VC_Phone_Type3", SqlDbType.VarChar).Value = _VC_Phone_Type3
            sqlCmd.Parameters.Add("@VC_Fax", SqlDbType.VarChar).Value = _VC_Fax
            sqlCmd.Parameters.Add("@VC_Email", SqlDbType.VarChar).Value = _VC_Email
            sqlCmd.Parameters.Add("@VC_Primery_Service_Provider", SqlDbType.VarChar).Value = _VC_Primery_Service_Provider
            sqlCmd.Parameters.Add("@VC_CreatedBy_IDF", SqlDbType.VarChar).Value = _VC_CreatedBy_IDF

            ' The created and modified dates follow the same default-to-DBNull rule as the birth
            ' date.
            If _SD_Created_ON <> Nothing Then
                sqlCmd.Parameters.Add("@SD_Created_ON", SqlDbType.SmallDateTime).Value = _SD_Created_ON
            Else
                sqlCmd.Parameters.Add("@SD_Created_ON", SqlDbType.SmallDateTime).Value = DBNull.Value
            End If

            sqlCmd.Parameters.Add("@VC_ModifiedBy_IDF", SqlDbType.VarChar).Value = _VC_ModifiedBy_IDF


            If _SDT_Modified_ON <> Nothing Then
                sqlCmd.Parameters.Add("@SDT_Modified_ON", SqlDbType.SmallDateTime).Value = _SDT_Modified_ON
            Else
                sqlCmd.Parameters.Add("@SDT_Modified_ON", SqlDbType.SmallDateTime).Value = DBNull.Value
            End If

            sqlCmd.Parameters.Add("@VC_School_Name", SqlDbType.VarChar).Value = _VC_School_Name
            sqlCmd.Parameters.Add("@VC_Type", SqlDbType.VarChar).Value = _VC_Type
            sqlCmd.Parameters.Add("@VC_Subscriber_Relationship", SqlDbType.VarChar).Value = _VC_Subscriber_Relationship

            ' For Integer, Nothing means 0. A subscriber ID of 42 is sent as 42, while 0,
            ' including an unset field, is sent as DBNull. The second subscriber and guardian IDs
            ' below follow the same rule.
            If _N_Subscriber_ID <> Nothing Then
                sqlCmd.Parameters.Add("@N_Subscriber_ID", SqlDbType.Int).Value = _N_Subscriber_ID
            Else
                sqlCmd.Parameters.Add("@N_Subscriber_ID", SqlDbType.Int).Value = DBNull.Value
            End If
            sqlCmd.Parameters.Add("@VC_Subscriber_Relationship2", SqlDbType.VarChar).Value = _VC_Subscriber_Relationship2
            If _N_Subscriber_ID2 <> Nothing Then
                sqlCmd.Parameters.Add("@N_Subscriber_ID2", SqlDbType.Int).Value = _N_Subscriber_ID2
            Else
                sqlCmd.Parameters.Add("@N_Subscriber_ID2", SqlDbType.Int).Value = DBNull.Value
            End If
            sqlCmd.Parameters.Add("@VC_Guardian_Relationship", SqlDbType.VarChar).Value = _VC_Guardian_Relationship
            If _N_Guardian_ID <> Nothing Then
                sqlCmd.Parameters.Add("@N_Guardian_ID", SqlDbType.Int).Value = _N_Guardian_ID
            Else
                sqlCmd.Parameters.Add("@N_Guardian_ID", SqlDbType.Int).Value = DBNull.Value
            End If
            If _SDT_Signature_Date <> Nothing Then
                sqlCmd.Parameters.Add("@SDT_Signature_Date", SqlDbType.SmallDateTime).Value = _SDT_Signature_Date
            Else
                sqlCmd.Parameters.Add("@SDT_Signature_Date", SqlDbType.SmallDateTime).Value = DBNull.Value
            End If

            ' The nullable integer IDs are sent as Decimal parameters, as in UpdatePatient and
            ' UpdateSuscriberInfo.
            sqlCmd.Parameters.Add("@RaceId", SqlDbType.Decimal).Value = RaceId
            sqlCmd.Parameters.Add("@EthnicityId", SqlDbType.Decimal).Value = EthnicityId
            sqlCmd.Parameters.Add("@LanguageId", SqlDbType.Decimal).Value = LanguageId

            ' Only the alternate address, emergency contact, employer, other provider and
            ' insurance triples are sent on insert. Values set through the guarantor, PSP,
            ' subscriber, PCP, images and docs setters are not passed by this method.
            sqlCmd.Parameters.Add("@xmlSchemaAlterAddress", SqlDbType.VarChar).Value = _strXMLSchemaForAlterAddress
            sqlCmd.Parameters.Add("@xmlMapAlterAddress", SqlDbType.Int).Value = _nXMLMapAlterAddress
            sqlCmd.Parameters.Add("@xmlDocAlterAddress", SqlDbType.Text).Value = _strXMLDocAlterAddress

            sqlCmd.Parameters.Add("@xmlSchemaEmergencyContact", SqlDbType.VarChar).Value = _strXMLSchemaForEmergencyContact
            sqlCmd.Parameters.Add("@xmlMapEmergencyContact", SqlDbType.Int).Value = _nXMLMapEmergencyContact
            sqlCmd.Parameters.Add("@xmlDocEmergencyContact", SqlDbType.Text).Value = _strXMLDocEmergencyContact

            sqlCmd.Parameters.Add("@xmlSchemaEmployer", SqlDbType.VarChar).Value = _strXMLSchemaForEmployer
            sqlCmd.Parameters.Add("@xmlMapEmployer", SqlDbType.Int).Value = _nXMLMapEmployer
            sqlCmd.Parameters.Add("@xmlDocEmployer", SqlDbType.Text).Value = _strXMLDocEmployer

            sqlCmd.Parameters.Add("@xmlSchemaOtherProvider", SqlDbType.VarChar).Value = _strXMLSchemaForOtherProvider
            sqlCmd.Parameters.Add("@xmlMapOtherProvider", SqlDbType.Int).Value = _nXMLMapOtherProvider
            sqlCmd.Parameters.Add("@xmlDocOtherProvider", SqlDbType.Text).Value = _strXMLDocOtherProvider

            sqlCmd.Parameters.Add("@xmlSchemaInsurance", SqlDbType.VarChar).Value = _strXMLSchemaForInsurance
            sqlCmd.Parameters.Add("@xmlMapInsurance", SqlDbType.Int).Value = _nXMLMapInsurance
            sqlCmd.Parameters.Add("@xmlDocInsurance", SqlDbType.Text).Value = _strXMLDocInsurance

            ' Both flag fields are sent here; UpdatePatient sends only @IsInActive.
            sqlCmd.Parameters.Add("@IsInActive", SqlDbType.Bit).Value = _bIsInActive
            sqlCmd.Parameters.Add("@IsIxtavio", SqlDbType.Bit).Value = _bIsIxtavio

            ' The connection is opened only after every parameter is built, so a failure while
            ' building parameters never leaves an open connection or a started transaction.
            sqlCon.Open()

            ' The transaction must be attached to the command before execution; SqlClient refuses
            ' to run a command on a connection that has a pending local transaction unless the
            ' command is enlisted in it.
            objTrans = sqlCon.BeginTransaction()
            Me.sqlCmd.Transaction = objTrans
            Me.sqlCmd.ExecuteNonQuery()
            ' Read before Commit: if the output value is DBNull and the conversion to Integer
            ' throws, control goes to the catch block while the transaction is still open, and the
            ' insert is rolled back.
            PAID = sqlCmd.Parameters("@Return").Value
            objTrans.Commit()

        Catch ex As Exception
            ' objTrans is Nothing when the failure happened before BeginTransaction, for example
            ' while opening the connection, so the rollback runs only when a transaction was
            ' actually started.
            If objTrans IsNot Nothing Then objTrans.Rollback()
            ' The message is built as HTML fragments joined with <BR>, using the exception's
            ' Source rather than its stack trace, unlike the Get functions.
            _strException = "Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.Source & "<BR>"
            _strException &= "No changes has been made in the database"
        Finally
            ' Runs on success and failure alike, so each call leaves no open connection behind. It
            ' relies on sqlCon having been assigned at the top of the Try block.
            sqlCon.Close()
        End Try
    End Sub
    Public Sub UpdatePatient(ByRef blnUpdateApps As Boolean)
        Dim objTrans As SqlTransaction
        Try
            sqlCon = New SqlConnection(strConnectionString)
            sqlCmd = New SqlCommand("prc_U_tbl_Patient", sqlCon)
            sqlCmd.CommandType = CommandType.StoredProcedure

            ' No @Return output is declared here, so PAID is not touched by an update.
            sqlCmd.Parameters.Add("@N_Patient_ID", SqlDbType.Int).Value = _N_Patient_ID
            '--------------------------------------------------------------------level 1
            sqlCmd.Parameters.Add("@N_Client_IDF", SqlDbType.Int).Value = _N_Client_IDF
            sqlCmd.Parameters.Add("@VC_Chart_Number", SqlDbType.VarChar).Value = _VC_Chart_Number

            sqlCmd.Parameters.Add("@VC_Coverage_Status", SqlDbType.VarChar).Value = _VC_Coverage_Status

            sqlCmd.Parameters.Add("@VC_First_Name", SqlDbType.VarChar).Value = _VC_First_Name
            sqlCmd.Parameters.Add("@VC_Last_Name", SqlDbType.VarChar).Value = _VC_Last_Name
            sqlCmd.Parameters.Add("@VC_Middle_Name", SqlDbType.VarChar).Value = _VC_Middle_Name
            sqlCmd.Parameters.Add("@VC_Suffix_Name", SqlDbType.VarChar).Value = _VC_Suffix_Name
            sqlCmd.Parameters.Add("@VC_Gender", SqlDbType.VarChar).Value = _VC_Gender

            If _SDT_DOB <> Nothing Then
                sqlCmd.Parameters.Add("@SDT_DOB", SqlDbType.SmallDateTime).Value = _SDT_DOB
            Else
                sqlCmd.Parameters.Add("@SDT_DOB", SqlDbType.SmallDateTime).Value = DBNull.Value
            End If

            sqlCmd.Parameters.Add("@VC_SSNumber", SqlDbType.VarChar).Value = _VC_SSNumber
            sqlCmd.Parameters.Add("@VC_Handicaped", SqlDbType.VarChar).Value = _VC_Handicaped
            sqlCmd.Parameters.Add("@VC_Handicaped_Note", SqlDbType.VarChar).Value = _VC_Handicaped_Note
            sqlCmd.Parameters.Add("@VC_Student_Status", SqlDbType.VarChar).Value = _VC_Student_Status
            sqlCmd.Parameters.Add("@VC_Marital_Status", SqlDbType.VarChar).Value = _VC_Marital_Status
            sqlCmd.Parameters.Add("@VC_Address_1", SqlDbType.VarChar).Value = _VC_Address_1
            sqlCmd.Parameters.Add("@VC_Address_2", SqlDbType.VarChar).Value = _VC_Address_2
            sqlCmd.Parameters.Add("@VC_Country", SqlDbType.VarChar).Value = _VC_Country
            sqlCmd.Parameters.Add("@VC_PO_Box", SqlDbType.VarChar).Value = _VC_PO_Box
            sqlCmd.Parameters.Add("@VC_Zip_Code", SqlDbType.VarChar).Value = _VC_Zip_Code
            sqlCmd.Parameters.Add("@VC_State", SqlDbType.VarChar).Value = _VC_State
            sqlCmd.Parameters.Add("@VC_City", SqlDbType.VarChar).Value = _VC_City
            sqlCmd.Parameters.Add("@VC_Phone1", SqlDbType.VarChar).Value = _VC_Phone1
            sqlCmd.Parameters.Add("@VC_Phone_Type1", SqlDbType.VarChar).Value = _VC_Phone_Type1
            sqlCmd.Parameters.Add("@VC_Phone2", SqlDbType.VarChar).Value = _VC_Phone2
            sqlCmd.Parameters.Add("@VC_Phone_Type2", SqlDbType.VarChar).Value = _VC_Phone_Type2
            sqlCmd.Parameters.Add("@VC_Phone3", SqlDbType.VarChar).Value = _VC_Phone3
            sqlCmd.Parameters.Add("@VC_Phone_Type3", SqlDbType.VarChar).Value = _VC_Phone_Type3
            sqlCmd.Parameters.Add("@VC_Fax", SqlDbType.VarChar).Value = _VC_Fax
            sqlCmd.Parameters.Add("@VC_Email", SqlDbType.VarChar).Value = _VC_Email
            sqlCmd.Parameters.Add("@VC_Primery_Service_Provider", SqlDbType.VarChar).Value = _VC_Primery_Service_Provider
            ' Modified-by and modified-on are sent, but not created-by and created-on, which only
            ' InsertPatient passes.
            sqlCmd.Parameters.Add("@VC_ModifiedBy_IDF", SqlDbType.VarChar).Value = _VC_ModifiedBy_IDF
            If _SDT_Modified_ON <> Nothing Then
                sqlCmd.Parameters.Add("@SDT_Modified_ON", SqlDbType.SmallDateTime).Value = _SDT_Modified_ON
            Else
                sqlCmd.Parameters.Add("@SDT_Modified_ON", SqlDbType.SmallDateTime).Value = DBNull.Value
            End If
            sqlCmd.Parameters.Add("@VC_School_Name", SqlDbType.VarChar).Value = _VC_School_Name
            sqlCmd.Parameters.Add("@VC_Type", SqlDbType.VarChar).Value = _VC_Type
            sqlCmd.Parameters.Add("@VC_Subscriber_Relationship", SqlDbType.VarChar).Value = _VC_Subscriber_Relationship
            If _N_Subscriber_ID <> Nothing Then
                sqlCmd.Parameters.Add("@N_Subscriber_ID", SqlDbType.Int).Value = _N_Subscriber_ID
            Else
                sqlCmd.Parameters.Add("@N_Subscriber_ID", SqlDbType.Int).Value = DBNull.Value
            End If
            sqlCmd.Parameters.Add("@VC_Subscriber_Relationship2", SqlDbType.VarChar).Value = _VC_Subscriber_Relationship2
            If _N_Subscriber_ID2 <> Nothing Then
                sqlCmd.Parameters.Add("@N_Subscriber_ID2", SqlDbType.Int).Value = _N_Subscriber_ID2
            Else
                sqlCmd.Parameters.Add("@N_Subscriber_ID2", SqlDbType.Int).Value = DBNull.Value
            End If
            sqlCmd.Parameters.Add("@VC_Guardian_Relationship", SqlDbType.VarChar).Value = _VC_Guardian_Relationship
            If _N_Guardian_ID <> Nothing Then
                sqlCmd.Parameters.Add("@N_Guardian_ID", SqlDbType.Int).Value = _N_Guardian_ID
            Else
                sqlCmd.Parameters.Add("@N_Guardian_ID", SqlDbType.Int).Value = DBNull.Value
            End If
            If _SDT_Signature_Date <> Nothing Then
                sqlCmd.Parameters.Add("@SDT_Signature_Date", SqlDbType.SmallDateTime).Value = _SDT_Signature_Date
            Else
                sqlCmd.Parameters.Add("@SDT_Signature_Date", SqlDbType.SmallDateTime).Value = DBNull.Value
            End If


            sqlCmd.Parameters.Add("@RaceId", SqlDbType.Decimal).Value = RaceId
            sqlCmd.Parameters.Add("@EthnicityId", SqlDbType.Decimal).Value = EthnicityId
            sqlCmd.Parameters.Add("@LanguageId", SqlDbType.Decimal).Value = LanguageId

            ' The alternate address, emergency contact, employer, other provider and insurance
            ' triples are sent in the same shape as on insert, each as schema, map and document.
            sqlCmd.Parameters.Add("@xmlSchemaAlterAddress", SqlDbType.VarChar).Value = _strXMLSchemaForAlterAddress
            sqlCmd.Parameters.Add("@xmlMapAlterAddress", SqlDbType.Int).Value = _nXMLMapAlterAddress
            sqlCmd.Parameters.Add("@xmlDocAlterAddress", SqlDbType.Text).Value = _strXMLDocAlterAddress

            sqlCmd.Parameters.Add("@xmlSchemaEmergencyContact", SqlDbType.VarChar).Value = _strXMLSchemaForEmergencyContact
            sqlCmd.Parameters.Add("@xmlMapEmergencyContact", SqlDbType.Int).Value = _nXMLMapEmergencyContact
            sqlCmd.Parameters.Add("@xmlDocEmergencyContact", SqlDbType.Text).Value = _strXMLDocEmergencyContact

            sqlCmd.Parameters.Add("@xmlSchemaEmployer", SqlDbType.VarChar).Value = _strXMLSchemaForEmployer
            sqlCmd.Parameters.Add("@xmlMapEmployer", SqlDbType.Int).Value = _nXMLMapEmployer
            sqlCmd.Parameters.Add("@xmlDocEmployer", SqlDbType.Text).Value = _strXMLDocEmployer

            sqlCmd.Parameters.Add("@xmlSchemaOtherProvider", SqlDbType.VarChar).Value = _strXMLSchemaForOtherProvider
            sqlCmd.Parameters.Add("@xmlMapOtherProvider", SqlDbType.Int).Value = _nXMLMapOtherProvider
            sqlCmd.Parameters.Add("@xmlDocOtherProvider", SqlDbType.Text).Value = _strXMLDocOtherProvider

            sqlCmd.Parameters.Add("@xmlSchemaInsurance", SqlDbType.VarChar).Value = _strXMLSchemaForInsurance
            sqlCmd.Parameters.Add("@xmlMapInsurance", SqlDbType.Int).Value = _nXMLMapInsurance
            sqlCmd.Parameters.Add("@xmlDocInsurance", SqlDbType.Text).Value = _strXMLDocInsurance
            ' The flag travels with the insurance triple; UpdatePatientInsuranceOnEdit sends the
            ' same pair of values through a separate procedure.
            sqlCmd.Parameters.Add("@UpdateApps", SqlDbType.Bit).Value = blnUpdateApps

            ' The images triple is sent only by this method; no other method in the class passes
            ' it.
            sqlCmd.Parameters.Add("@xmlSchemaImages", SqlDbType.VarChar).Value = _strXMLSchemaForImages
            sqlCmd.Parameters.Add("@xmlMapImages", SqlDbType.Int).Value = _nXMLMapImages
            sqlCmd.Parameters.Add("@xmlDocImages", SqlDbType.Text).Value = _strXMLDocImages
            ' Only the inactive flag is updated here; there is no @IsIxtavio parameter on update.
            sqlCmd.Parameters.Add("@IsInActive", SqlDbType.Bit).Value = _bIsInActive

            sqlCon.Open()

            objTrans = sqlCon.BeginTransaction()
            Me.sqlCmd.Transaction = objTrans
            Me.sqlCmd.ExecuteNonQuery()
            objTrans.Commit()

        Catch ex As Exception
            If objTrans IsNot Nothing Then objTrans.Rollback()
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.Source & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            sqlCon.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Sends only the patient ID and the insurance triple, set through p_N_Patient_ID and the
    ''' p_…ForInsurance setters, to prc_I_tbl_Patient_Insurance_Info. It runs inside its own
    ''' transaction and can be used to save insurance data without resending the demographic fields.
    ''' </summary>
    Public Sub UpdatePatientInsurance()
        Dim objTrans As SqlTransaction
        Try
            sqlCon = New SqlConnection(strConnectionString)
            sqlCmd = New SqlCommand("prc_I_tbl_Patient_Insurance_Info", sqlCon)
            sqlCmd.CommandType = CommandType.StoredProcedure
            sqlCmd.Parameters.Add("@N_Patient_ID", SqlDbType.Int).Value = _N_Patient_ID
            sqlCmd.Parameters.Add("@xmlSchemaInsurance", SqlDbType.VarChar).Value = _strXMLSchemaForInsurance
            sqlCmd.Parameters.Add("@xmlMapInsurance", SqlDbType.Int).Value = _nXMLMapInsurance
            sqlCmd.Parameters.Add("@xmlDocInsurance", SqlDbType.Text).Value = _strXMLDocInsurance
            sqlCon.Open()

            objTrans = sqlCon.BeginTransaction()
            Me.sqlCmd.Transaction = objTrans
            Me.sqlCmd.ExecuteNonQuery()
            objTrans.Commit()

        Catch ex As Exception
            If objTrans IsNot Nothing Then objTrans.Rollback()
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.Source & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            sqlCon.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Fills a new DataSet from prc_S_Healing_Hour for one client and appointment date and returns
    ''' it, with the result table named strTableName. The same pattern is used by every Get function
    ''' below: the command is built outside the Try block, and only the fill is guarded.
    ''' </summary>
    Public Function GetHealingHourInfo(ByVal strTableName As String, ByVal CLID As Integer, ByVal APPDATE As DateTime) As DataSet
        ds = New DataSet
        sqlCon = New SqlConnection(strConnectionString)

        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "prc_S_Healing_Hour"
        sqlCmd.Connection = sqlCon
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.Parameters.Add("@N_Client_IDF", SqlDbType.Int).Value = CLID
        ' APPDATE is sent as SmallDateTime, which keeps only minutes, so seconds in the argument
        ' are rounded.
        sqlCmd.Parameters.Add("@SDT_Patient_App_Date", SqlDbType.SmallDateTime).Value = APPDATE

        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            ' SqlDataAdapter.Fill opens a closed connection itself and closes it again when done,
            ' which is why no explicit Open call is needed here.
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            ' Assigning the integer error number to a String converts it to text. The message then
            ' reads as the number, a pipe, and the error text, so callers can split on the first
            ' "|" to recover the SQL Server error number.
            _strException = ex.Number
            _strException &= "|Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace & "<BR>"
            _strException &= "No changes has been made in the database"
        Finally
            ' Fill normally leaves the connection closed, so this close runs only when Fill left
            ' it open after an error.
            If Not sqlCon.State = ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        ' Returned whether or not the fill succeeded. After a failure, the DataSet may have no
        ' table named strTableName, so ds.Tables(strTableName) gives Nothing; callers should check
        ' GetException or the table before reading rows.
        GetHealingHourInfo = ds
    End Function

    ''' <summary>
    ''' Same client and date inputs as GetHealingHourInfo but calls prc_S_Healing_Hour_Count; the
    ''' table name, error format and return behavior are identical.
    ''' </summary>
    Public Function GetHealingHourInfoCount(ByVal strTableName As String, ByVal CLID As Integer, ByVal APPDATE As DateTime) As DataSet
        ds = New DataSet
        sqlCon = New SqlConnection(strConnectionString)

        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "prc_S_Healing_Hour_Count"
        sqlCmd.Connection = sqlCon
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.Parameters.Add("@N_Client_IDF", SqlDbType.Int).Value = CLID
        sqlCmd.Parameters.Add("@SDT_Patient_App_Date", SqlDbType.SmallDateTime).Value = APPDATE

        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = ex.Number
            _strException &= "|Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace & "<BR>"
            _strException &= "No changes has been made in the database"
        Finally
            If Not sqlCon.State = ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        GetHealingHourInfoCount = ds
    End Function


    ''' <summary>
    ''' Passes a start and end date to prc_Insert_Date and returns whatever rows it produces under
    ''' strTableName. Both dates are sent as SmallDateTime.
    ''' </summary>
    Public Function GetMonthlyAppDate(ByVal strTableName As String, ByVal sDate As DateTime, ByVal eDate As DateTime) As DataSet
        ds = New DataSet
        sqlCon = New SqlConnection(strConnectionString)

        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "prc_Insert_Date"
        sqlCmd.Connection = sqlCon
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.Parameters.Add("@startdate", SqlDbType.SmallDateTime).Value = sDate
        sqlCmd.Parameters.Add("@enddate", SqlDbType.SmallDateTime, 500).Value = eDate

        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = ex.Number
            _strException &= "|Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace & "<BR>"
            _strException &= "No changes has been made in the database"
        Finally
            If Not sqlCon.State = ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        GetMonthlyAppDate = ds
    End Function


    Public Function GetPatientAppointmentInfo(ByVal strTableName As String, ByVal CLID As Integer, ByVal APPDATE As DateTime, ByVal strWhere As String) As DataSet
        ds = New DataSet
        sqlCon = New SqlConnection(strConnectionString)

        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "prc_S_tbl_Patient_Appointment_Healing"
        sqlCmd.Connection = sqlCon
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.Parameters.Add("@N_Client_IDF", SqlDbType.Int).Value = CLID
        sqlCmd.Parameters.Add("@SDT_Patient_App_Date", SqlDbType.SmallDateTime).Value = APPDATE
        sqlCmd.Parameters.Add("@WhereClause", SqlDbType.VarChar, 500).Value = strWhere
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = ex.Number
            _strException &= "|Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace & "<BR>"
            _strException &= "No changes has been made in the database"
        Finally
            If Not sqlCon.State = ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        GetPatientAppointmentInfo = ds
    End Function
    ''' <summary>
    ''' Takes only a patient ID and returns the rows from
    ''' prc_S_tbl_Patient_Appointment_Healing_Detail under strTableName.
    ''' </summary>
    Public Function GetPatientAppointmentDetailInfo(ByVal strTableName As String, ByVal PID As Integer) As DataSet
        ds = New DataSet
        sqlCon = New SqlConnection(strConnectionString)

        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "prc_S_tbl_Patient_Appointment_Healing_Detail"
        sqlCmd.Connection = sqlCon
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.Parameters.Add("@N_Patient_ID", SqlDbType.Int).Value = PID
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = ex.Number
            _strException &= "|Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace & "<BR>"
            _strException &= "No changes has been made in the database"
        Finally
            If Not sqlCon.State = ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        GetPatientAppointmentDetailInfo = ds
    End Function
    ''' <summary>
    ''' Passes the client ID, strWhere and strMode to prc_S_tbl_Patient_Search; neither string is
    ''' checked here, so the procedure handles empty values.
    ''' </summary>
    Public Function GetSearchPatientInfo(ByVal strTableName As String, ByVal CLID As Integer, ByVal strWhere As String, ByVal strMode As String) As DataSet
        ds = New DataSet
        sqlCon = New SqlConnection(strConnectionString)

        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "prc_S_tbl_Patient_Search"
        sqlCmd.Connection = sqlCon
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.Parameters.Add("@N_Client_IDF", SqlDbType.Int).Value = CLID
        sqlCmd.Parameters.Add("@Where", SqlDbType.VarChar).Value = strWhere
        sqlCmd.Parameters.Add("@Mode", SqlDbType.VarChar).Value = strMode

        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = ex.Number
            _strException &= "|Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace & "<BR>"
            _strException &= "No changes has been made in the database"
        Finally
            If Not sqlCon.State = ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        GetSearchPatientInfo = ds
    End Function
    ''' <summary>
    ''' Returns the patient rows that prc_S_tbl_Patient gives for one client ID, under strTableName.
    ''' </summary>
    Public Function GetPatientInfo(ByVal strTableName As String, ByVal CLID As Integer) As DataSet
        ds = New DataSet
        sqlCon = New SqlConnection(strConnectionString)

        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "prc_S_tbl_Patient"
        sqlCmd.Connection = sqlCon
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.Parameters.Add("@N_Client_IDF", SqlDbType.Int).Value = CLID
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = ex.Number
            _strException &= "|Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace & "<BR>"
            _strException &= "No changes has been made in the database"
        Finally
            If Not sqlCon.State = ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        GetPatientInfo = ds
    End Function
    ''' <summary>
    ''' Clears VC_Session_User and B_Is_Edit on every patient row currently marked by strUser,
    ''' releasing all of that user's edit marks at once. UpdateBeforeEditPatient calls this first so
    ''' a user never holds more than one mark.
    ''' </summary>
    Public Sub UpdatePatientBeforeASessionStart(ByVal strUser As String)
        Dim objTrans As SqlTransaction
        Dim strSQL As String = ""
        Try
            sqlCon = New SqlConnection(strConnectionString)
            strSQL = "Update tbl_Patient set VC_Session_User='',B_Is_Edit='' where VC_Session_User=@SessionUser"
            'New sql Command
            sqlCmd = New SqlCommand(strSQL, sqlCon)
            sqlCmd.CommandType = CommandType.Text
            ' A Nothing user becomes an empty string, so the statement then matches rows whose
            ' session user is already empty and rewrites them with the same values.
            sqlCmd.Parameters.Add("@SessionUser", SqlDbType.VarChar).Value = If(strUser, String.Empty)

            sqlCon.Open()

            objTrans = sqlCon.BeginTransaction()
            Me.sqlCmd.Transaction = objTrans
            Me.sqlCmd.ExecuteNonQuery()
            objTrans.Commit()

        Catch ex As Exception
            If objTrans IsNot Nothing Then objTrans.Rollback()
            _strException = "Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.Source & "<BR>"
            _strException &= "No changes has been made in the database"
        Finally
            sqlCon.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Has no WHERE clause, so it clears the edit mark on every row of tbl_Patient for all users in
    ''' one transaction.
    ''' </summary>
    Public Sub UpdatePatientBeforeAAppStart()
        Dim objTrans As SqlTransaction
        Dim strSQL As String = ""
        Try
            sqlCon = New SqlConnection(strConnectionString)
            strSQL = "Update tbl_Patient set VC_Session_User='',B_Is_Edit=''"
            'New sql Command
            sqlCmd = New SqlCommand(strSQL, sqlCon)
            sqlCmd.CommandType = CommandType.Text

            sqlCon.Open()

            objTrans = sqlCon.BeginTransaction()
            Me.sqlCmd.Transaction = objTrans
            Me.sqlCmd.ExecuteNonQuery()
            objTrans.Commit()

        Catch ex As Exception
            If objTrans IsNot Nothing Then objTrans.Rollback()
            _strException = "Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.Source & "<BR>"
            _strException &= "No changes has been made in the database"
        Finally
            sqlCon.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Marks patient intPID as being edited by strUser. The first step releases every mark the user
    ''' already holds, using a separate instance so its connection and command fields do not replace
    ''' this instance's fields. The second step sets the mark only if no one holds it, so the caller
    ''' must read the outcome back through GetEditRecord.
    ''' </summary>
    Public Sub UpdateBeforeEditPatient(ByVal strUser As String, ByVal intPID As Integer)
        Dim objTrans As SqlTransaction
        Dim objDemo As New Demographic(strConnectionString)
        Try
            ' Errors from the release step are ignored, and the helper instance's _strException is
            ' not copied, so a failed release still goes on to the marking step.
            objDemo.UpdatePatientBeforeASessionStart(strUser)
        Catch ex As Exception

        Finally

        End Try

        Dim strSQL As String = ""
        Try
            sqlCon = New SqlConnection(strConnectionString)
            ' The mark is taken only when B_Is_Edit is empty or NULL. Example: if user A has
            ' marked patient 5, a call by user B for patient 5 first clears B's own marks, then
            ' updates zero rows without raising an error; GetEditRecord for 5 still shows user A.
            strSQL = "Update tbl_Patient set VC_Session_User=@SessionUser,B_Is_Edit='yes' where N_Patient_ID=@PatientID and (B_Is_Edit ='' or B_Is_Edit is null) "
            'New sql Command
            sqlCmd = New SqlCommand(strSQL, sqlCon)
            sqlCmd.CommandType = CommandType.Text
            sqlCmd.Parameters.Add("@SessionUser", SqlDbType.VarChar).Value = If(strUser, String.Empty)
            sqlCmd.Parameters.Add("@PatientID", SqlDbType.Int).Value = intPID

            sqlCon.Open()

            objTrans = sqlCon.BeginTransaction()
            Me.sqlCmd.Transaction = objTrans
            Me.sqlCmd.ExecuteNonQuery()
            objTrans.Commit()

        Catch ex As Exception
            If objTrans IsNot Nothing Then objTrans.Rollback()
            _strException = "Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.Source & "<BR>"
            _strException &= "No changes has been made in the database"
        Finally
            sqlCon.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Returns VC_Session_User and B_Is_Edit for one patient, so callers can tell after
    ''' UpdateBeforeEditPatient whether the mark belongs to them.
    ''' </summary>
    Public Function GetEditRecord(ByVal strTableName As String, ByVal intPAID As Integer) As DataSet
        ds = New DataSet
        sqlCon = New SqlConnection(strConnectionString)

        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "select VC_Session_User,B_Is_Edit from tbl_Patient where N_Patient_ID=@PatientID"
        sqlCmd.Connection = sqlCon
        sqlCmd.CommandType = CommandType.Text
        sqlCmd.Parameters.Add("@PatientID", SqlDbType.Int).Value = intPAID
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = ex.Number
            _strException &= "|Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace & "<BR>"
            _strException &= "No changes has been made in the database"
        Finally
            If Not sqlCon.State = ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        GetEditRecord = ds
    End Function
    ''' <summary>
    ''' Removes session rows from tbl_Session_Master. An empty user removes every row; otherwise
    ''' only rows whose VC_Session_UID equals strUser are deleted.
    ''' </summary>
    Public Sub DeleteSystemSessionIDs(ByVal strUser As String)
        Dim objTrans As SqlTransaction
        Dim strSQL As String = ""
        Try
            sqlCon = New SqlConnection(strConnectionString)
            ' In Visual Basic, comparing a Nothing string with "" gives True, so passing Nothing
            ' also empties the whole table.
            If strUser = "" Then
                strSQL = "truncate table tbl_Session_Master"
            Else
                strSQL = "delete from tbl_Session_Master where VC_Session_UID=@SessionUID"
            End If

            'New sql Command
            sqlCmd = New SqlCommand(strSQL, sqlCon)
            sqlCmd.CommandType = CommandType.Text
            ' The parameter is added only for the DELETE form; the TRUNCATE statement takes none.
            If strUser <> "" Then
                sqlCmd.Parameters.Add("@SessionUID", SqlDbType.VarChar).Value = strUser
            End If

            sqlCon.Open()

            objTrans = sqlCon.BeginTransaction()
            Me.sqlCmd.Transaction = objTrans
            Me.sqlCmd.ExecuteNonQuery()
            objTrans.Commit()

        Catch ex As Exception
            If objTrans IsNot Nothing Then objTrans.Rollback()
            _strException = "Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.Source & "<BR>"
            _strException &= "No changes has been made in the database"
        Finally
            sqlCon.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Adds one session row, storing strSID as VC_Session_ID and strUser as VC_Session_UID; Nothing
    ''' arguments are stored as empty strings. Nothing here checks for an existing row with the same
    ''' values.
    ''' </summary>
    Public Sub InsertSystemSessionIDs(ByVal strSID As String, ByVal strUser As String)
        Dim objTrans As SqlTransaction
        Dim strSQL As String = ""
        Try
            sqlCon = New SqlConnection(strConnectionString)
            strSQL = "insert into tbl_Session_Master(VC_Session_ID,VC_Session_UID) values (@SessionID,@SessionUID)"
            'New sql Command
            sqlCmd = New SqlCommand(strSQL, sqlCon)
            sqlCmd.CommandType = CommandType.Text
            sqlCmd.Parameters.Add("@SessionID", SqlDbType.VarChar).Value = If(strSID, String.Empty)
            sqlCmd.Parameters.Add("@SessionUID", SqlDbType.VarChar).Value = If(strUser, String.Empty)

            sqlCon.Open()

            objTrans = sqlCon.BeginTransaction()
            Me.sqlCmd.Transaction = objTrans
            Me.sqlCmd.ExecuteNonQuery()
            objTrans.Commit()

        Catch ex As Exception
            If objTrans IsNot Nothing Then objTrans.Rollback()
            _strException = "Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.Source & "<BR>"
            _strException &= "No changes has been made in the database"
        Finally
            sqlCon.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Despite the argument's name, strSID is compared with VC_Session_UID, the column that
    ''' InsertSystemSessionIDs fills from its strUser argument.
    ''' </summary>
    Public Function GetSystemSessionIDs(ByVal strTableName As String, ByVal strSID As String) As DataSet
        ds = New DataSet
        sqlCon = New SqlConnection(strConnectionString)

        sqlCmd = New SqlCommand()
        ' Selects every column, so the returned table follows whatever columns tbl_Session_Master
        ' has.
        sqlCmd.CommandText = "select * from tbl_Session_Master where VC_Session_UID=@SessionUID"
        sqlCmd.Connection = sqlCon
        sqlCmd.CommandType = CommandType.Text
        sqlCmd.Parameters.Add("@SessionUID", SqlDbType.VarChar).Value = If(strSID, String.Empty)
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = ex.Number
            _strException &= "|Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace & "<BR>"
            _strException &= "No changes has been made in the database"
        Finally
            If Not sqlCon.State = ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        GetSystemSessionIDs = ds
    End Function
    ''' <summary>
    ''' Passes the Type string and client ID to prc_DashBoard unchanged and returns the result under
    ''' strTableName.
    ''' </summary>
    Public Function GetDashBoardList(ByVal strTableName As String, ByVal Type As String, ByVal intCID As Integer) As DataSet
        ds = New DataSet
        sqlCon = New SqlConnection(strConnectionString)

        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "prc_DashBoard"
        sqlCmd.Connection = sqlCon
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.Parameters.Add("@type", SqlDbType.VarChar).Value = Type
        sqlCmd.Parameters.Add("@N_Client_IDF", SqlDbType.Int).Value = intCID
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = ex.Number
            _strException &= "|Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace & "<BR>"
            _strException &= "No changes has been made in the database"
        Finally
            If Not sqlCon.State = ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        GetDashBoardList = ds
    End Function
    ''' <summary>
    ''' Passes the Type string and patient ID to prc_S_tbl_Patient_Childs1 and returns the result
    ''' under strTableName.
    ''' </summary>
    Public Function GetPatientChild(ByVal strTableName As String, ByVal Type As String, ByVal intPAID As Integer) As DataSet
        ds = New DataSet
        sqlCon = New SqlConnection(strConnectionString)

        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "prc_S_tbl_Patient_Childs1"
        sqlCmd.Connection = sqlCon
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.Parameters.Add("@type", SqlDbType.VarChar).Value = Type
        sqlCmd.Parameters.Add("@N_Patient_ID", SqlDbType.Int).Value = intPAID

        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = ex.Number
            _strException &= "|Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace & "<BR>"
            _strException &= "No changes has been made in the database"
        Finally
            If Not sqlCon.State = ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        GetPatientChild = ds
    End Function
    ''' <summary>
    ''' Removes the patient whose ID was set through p_N_Patient_ID by running prc_D_tbl_Patient in
    ''' a transaction. An unset ID sends 0.
    ''' </summary>
    Public Sub DeletePatient()
        Dim objTrans As SqlTransaction
        Try
            sqlCon = New SqlConnection(strConnectionString)
            sqlCmd = New SqlCommand("prc_D_tbl_Patient", sqlCon)
            sqlCmd.CommandType = CommandType.StoredProcedure
            sqlCmd.Parameters.Add("@N_Patient_ID", SqlDbType.Int).Value = _N_Patient_ID

            sqlCon.Open()

            objTrans = sqlCon.BeginTransaction()
            Me.sqlCmd.Transaction = objTrans
            Me.sqlCmd.ExecuteNonQuery()
            objTrans.Commit()

        Catch ex As Exception
            If objTrans IsNot Nothing Then objTrans.Rollback()
            _strException = "Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.Source & "<BR>"
            _strException &= "No changes has been made in the database"
        Finally
            sqlCon.Close()
        End Try
    End Sub
    ''' <summary>
    ''' In Visual Basic, comparing a String with Nothing treats Nothing as an empty string, so both
    ''' an unset field and "" return Nothing, and any other text is returned as it is. Example:
    ''' after a failed insert this returns the "Error: …&lt;BR&gt;" text.
    ''' </summary>
    Public Function GetException() As String
        If _strException <> Nothing Then
            Return _strException
        Else
            Return Nothing
        End If
    End Function
    Public Sub UpdatePatientInsuranceOnEdit(ByRef blnUpdateApps As Boolean)
        Dim objTrans As SqlTransaction
        Try
            sqlCon = New SqlConnection(strConnectionString)
            sqlCmd = New SqlCommand("prc_U_Patient_Insurance", sqlCon)
            sqlCmd.CommandType = CommandType.StoredProcedure

            sqlCmd.Parameters.Add("@xmlSchemaInsurance", SqlDbType.VarChar).Value = _strXMLSchemaForInsurance
            sqlCmd.Parameters.Add("@xmlMapInsurance", SqlDbType.Int).Value = _nXMLMapInsurance
            sqlCmd.Parameters.Add("@xmlDocInsurance", SqlDbType.Text).Value = _strXMLDocInsurance
            sqlCmd.Parameters.Add("@UpdateApps", SqlDbType.Bit).Value = blnUpdateApps

            sqlCon.Open()

            objTrans = sqlCon.BeginTransaction()
            Me.sqlCmd.Transaction = objTrans
            Me.sqlCmd.ExecuteNonQuery()
            objTrans.Commit()

        Catch ex As Exception
            If objTrans IsNot Nothing Then objTrans.Rollback()
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.Source & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            sqlCon.Close()
        End Try
    End Sub

    Public Sub UpdateSuscriberInfo(ByVal obj As ObjSubscriberInfo)
        Dim objTrans As SqlTransaction
        Try
            sqlCon = New SqlConnection(strConnectionString)
            sqlCmd = New SqlCommand("prc_UpdateSubscriberInfo1", sqlCon)
            sqlCmd.CommandType = CommandType.StoredProcedure

            sqlCmd.Parameters.Add("@N_Patient_ID", SqlDbType.Int).Value = obj.SubID
            sqlCmd.Parameters.Add("@VC_Type", SqlDbType.VarChar).Value = obj.SubType
            sqlCmd.Parameters.Add("@VC_Subscriber_Relationship", SqlDbType.VarChar).Value = obj.SubRel
            sqlCmd.Parameters.Add("@VC_Chart_Number", SqlDbType.VarChar).Value = obj.SubChartNum

            sqlCmd.Parameters.Add("@VC_First_Name", SqlDbType.VarChar).Value = obj.SubFN
            sqlCmd.Parameters.Add("@VC_Last_Name", SqlDbType.VarChar).Value = obj.SubLN
            sqlCmd.Parameters.Add("@VC_Middle_Name", SqlDbType.VarChar).Value = obj.SubMN
            sqlCmd.Parameters.Add("@VC_Suffix_Name", SqlDbType.VarChar).Value = obj.SubSN
            sqlCmd.Parameters.Add("@VC_Gender", SqlDbType.VarChar).Value = obj.SubGender
            ' A DOB equal to Nothing is sent as DBNull. This method uses the Date type, while the
            ' patient methods use SmallDateTime.
            If obj.SubDOB <> Nothing Then
                sqlCmd.Parameters.Add("@SDT_DOB", SqlDbType.Date).Value = obj.SubDOB
            Else
                sqlCmd.Parameters.Add("@SDT_DOB", SqlDbType.Date).Value = DBNull.Value
            End If
            sqlCmd.Parameters.Add("@VC_SSNumber", SqlDbType.VarChar).Value = obj.SuubSSN
            sqlCmd.Parameters.Add("@VC_Address_1", SqlDbType.VarChar).Value = obj.SubADD1
            sqlCmd.Parameters.Add("@VC_Address_2", SqlDbType.VarChar).Value = obj.SubADD2
            sqlCmd.Parameters.Add("@VC_Country", SqlDbType.VarChar).Value = obj.SubCountry
            sqlCmd.Parameters.Add("@VC_Zip_Code", SqlDbType.VarChar).Value = obj.SubZipCode
            sqlCmd.Parameters.Add("@VC_State", SqlDbType.VarChar).Value = obj.SubState
            sqlCmd.Parameters.Add("@VC_City", SqlDbType.VarChar).Value = obj.SubCity
            sqlCmd.Parameters.Add("@VC_PO_Box", SqlDbType.VarChar).Value = obj.SubPoBox
            sqlCmd.Parameters.Add("@VC_Phone1", SqlDbType.VarChar).Value = obj.SubPhone1
            sqlCmd.Parameters.Add("@VC_Phone_Type1", SqlDbType.VarChar).Value = obj.SubPhoneType1
            sqlCmd.Parameters.Add("@VC_Phone2", SqlDbType.VarChar).Value = obj.SubPhone2
            sqlCmd.Parameters.Add("@VC_Phone_Type2", SqlDbType.VarChar).Value = obj.SubPhoneType2
            sqlCmd.Parameters.Add("@VC_Phone3", SqlDbType.VarChar).Value = obj.SubPhone3
            sqlCmd.Parameters.Add("@VC_Phone_Type3", SqlDbType.VarChar).Value = obj.SubPhoneType3
            sqlCmd.Parameters.Add("@VC_Handicaped", SqlDbType.VarChar).Value = obj.VC_Handicaped
            sqlCmd.Parameters.Add("@VC_Handicaped_Note", SqlDbType.VarChar).Value = obj.VC_Handicaped_Note
            sqlCmd.Parameters.Add("@VC_Student_Status", SqlDbType.VarChar).Value = obj.VC_Student_Status
            sqlCmd.Parameters.Add("@VC_Marital_Status", SqlDbType.VarChar).Value = obj.VC_Marital_Status
            sqlCmd.Parameters.Add("@VC_Email", SqlDbType.VarChar).Value = obj.SubEmail
            sqlCmd.Parameters.Add("@VC_Fax", SqlDbType.VarChar).Value = obj.SubFax
            sqlCmd.Parameters.Add("@VC_Primery_Service_Provider", SqlDbType.VarChar).Value = obj.VC_Primery_Service_Provider
            sqlCmd.Parameters.Add("@VC_ModifiedBy_IDF", SqlDbType.VarChar).Value = obj.VC_ModifiedBy_IDF

            ' Sent without a Nothing check, so whatever the object holds, including a default
            ' value, reaches the procedure.
            sqlCmd.Parameters.Add("@SDT_Modified_ON", SqlDbType.Date).Value = obj.SDT_Modified_ON

            ' The client, subscriber, guardian, race, ethnicity, language and dependant IDs are
            ' all sent as Decimal parameters, and none of them is turned into DBNull here.
            sqlCmd.Parameters.Add("@N_Client_IDF", SqlDbType.Decimal).Value = obj.ClientID
            sqlCmd.Parameters.Add("@VC_Coverage_Status", SqlDbType.VarChar).Value = obj.VC_Coverage_Status
            sqlCmd.Parameters.Add("@VC_School_Name", SqlDbType.VarChar).Value = obj.VC_School_Name

            sqlCmd.Parameters.Add("@N_Subscriber_ID", SqlDbType.Decimal).Value = obj.SubscriberID
            sqlCmd.Parameters.Add("@N_Subscriber_ID2", SqlDbType.Decimal).Value = obj.SubscriberID2
            sqlCmd.Parameters.Add("@VC_Subscriber_Relationship2", SqlDbType.VarChar).Value = obj.VC_Subscriber_Relationship2
            sqlCmd.Parameters.Add("@VC_Guardian_Relationship", SqlDbType.VarChar).Value = obj.VC_Guardian_Relationship
            sqlCmd.Parameters.Add("@N_Guardian_ID", SqlDbType.Decimal).Value = obj.N_Guardian_ID
            ' Always NULL: this method never passes a signature date from the object.
            sqlCmd.Parameters.Add("@SDT_Signature_Date", SqlDbType.SmallDateTime).Value = DBNull.Value
            sqlCmd.Parameters.Add("@RaceId", SqlDbType.Decimal).Value = obj.RaceID
            sqlCmd.Parameters.Add("@EthnicityId", SqlDbType.Decimal).Value = obj.EthnicityID
            sqlCmd.Parameters.Add("@LanguageId", SqlDbType.Decimal).Value = obj.LanguageID
            sqlCmd.Parameters.Add("@DependantID", SqlDbType.Decimal).Value = obj.DependantID
            sqlCon.Open()

            objTrans = sqlCon.BeginTransaction()
            Me.sqlCmd.Transaction = objTrans
            Me.sqlCmd.ExecuteNonQuery()
            objTrans.Commit()

        Catch ex As Exception
            If objTrans IsNot Nothing Then objTrans.Rollback()
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.Source & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            sqlCon.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Calls prc_GetUpdatedSubscriber for one patient. Fill is called without a table name, so the
    ''' first result table gets the default name "Table" and any further ones "Table1", "Table2" and
    ''' so on; callers should index by those names or by position.
    ''' </summary>
    Public Function GetUpdatedSubscriber(ByVal patientID As Integer) As DataSet
        ds = New DataSet
        sqlCon = New SqlConnection(strConnectionString)

        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "prc_GetUpdatedSubscriber"
        sqlCmd.Connection = sqlCon
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.Parameters.Add("@prmPatID", SqlDbType.Int).Value = patientID
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds)
        Catch ex As SqlException
            _strException = ex.Number
            _strException &= "|Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace & "<BR>"
            _strException &= "No changes has been made in the database"
        Finally
            If Not sqlCon.State = ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        GetUpdatedSubscriber = ds
    End Function

    ''' <summary>
    ''' Takes Decimal IDs but sends them as Int parameters, so they are converted to whole numbers
    ''' in Int range when the command runs. As with GetUpdatedSubscriber, result tables get the
    ''' default names.
    ''' </summary>
    Public Function GetSubscriberRelationship(ByVal patientID As Decimal, ByVal SubscriberID As Decimal) As DataSet
        ds = New DataSet
        sqlCon = New SqlConnection(strConnectionString)

        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "prc_GetSubscriberRelationship"
        sqlCmd.Connection = sqlCon
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.Parameters.Add("@prmPatID", SqlDbType.Int).Value = patientID
        sqlCmd.Parameters.Add("@prmSubscriberID", SqlDbType.Int).Value = SubscriberID
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds)
        Catch ex As SqlException
            _strException = ex.Number
            _strException &= "|Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException &= "Error reported by: " & ex.StackTrace & "<BR>"
            _strException &= "No changes has been made in the database"
        Finally
            If Not sqlCon.State = ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        GetSubscriberRelationship = ds
    End Function
End Class
