' Holds a wide set of administrative values and writes audit-trail rows to SQL Server. The values
' cover company, user, insurance, reason, security-permission, group-map, image and preference
' data, and each is loaded through a write-only property into a private field. The constructor
' stores the connection string. Each audit call then opens its own connection from that string,
' runs the stored procedure prc_I_tbl_Audit_Trail inside a local transaction, commits, and closes
' the connection in Finally. Failures caught inside a call are reported as text in the public
' _strException field, not as an exception. Both audit overloads reassign the shared sqlCon and
' sqlCmd members, so calls on one instance must not overlap.
Imports System.Web
Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' strConnectionString, sqlCon and sqlCmd are used below as members of this instance. The
''' constructor sets the first, and every audit call replaces the other two with new objects.
''' </summary>
Public Class Admin
    Inherits SQLDBClass

    Private _isDisposed As Boolean = False
    Private _getPatientData As Object
    ''' <summary>
    ''' Error text is set only in the Catch branches of the audit methods, and nothing in this class
    ''' clears it. After a failed call followed by a successful one, it still holds the earlier
    ''' message, so callers who test it should set it to Nothing before each call.
    ''' </summary>
    Public _strException As String

#Region "Private Variables tbl_Company"

    Public INSID As Integer

    Private _VC_ID As String

    ''' <summary>
    ''' These three preference values stay at Nothing, 0 and Nothing until their p_ setters run. No
    ''' other code in this class assigns them.
    ''' </summary>
    Private _strXMLSchemaForUPreferences As String
    Private _nXMLMappingForUPreferences As Integer
    Private _strXMLDocumentForUPreferences As String

    ''' <summary>
    ''' Company fields keep their .NET defaults until their setters are called: 0 for Integer,
    ''' Nothing for String and for the logo array, and False for Boolean. An unset value therefore
    ''' cannot be told apart from an explicit 0 or False.
    ''' </summary>
    Private _N_Company_ID As Integer
    Private _VC_Company_ID As String
    Private _N_Company_Random_ID As Integer
    Private _VC_Company_Name As String
    Private _VC_Company_Address1 As String
    Private _VC_Company_Address2 As String
    Private _VC_Company_City As String
    Private _VC_Company_Country As String
    Private _VC_Company_State As String
    Private _VC_Company_Zip_Code As String
    ''' <summary>
    ''' The setter stores the caller's array reference, not a copy. Changes the caller later makes
    ''' to that array show through this field.
    ''' </summary>
    Private _VC_Company_Logo As Byte()
    Private _VC_Primary_Contact_Salutation As String
    Private _VC_Primary_Contact_First_Name As String
    Private _VC_Primary_Contact_Initial As String
    Private _VC_Primary_Contact_Last_Name As String
    Private _VC_Primary_Contact_Nick_Name As String
    Private _VC_Primary_Contact_Phone_Num As String
    Private _VC_Primary_Contact_Cell_Num As String
    Private _VC_Primary_Contact_Email_ID As String
    Private _VC_Primary_Contact_Role As String
    Private _VC_Secondary_Contact_Salutation As String
    Private _VC_Secondary_Contact_First_Name As String
    Private _VC_Secondary_Contact_Initial As String
    Private _VC_Secondary_Contact_Last_Name As String
    Private _VC_Secondary_Contact_Nick_Name As String
    Private _VC_Secondary_Contact_Phone_Num As String
    Private _VC_Secondary_Contact_Cell_Num As String
    Private _VC_Secondary_Contact_Email_ID As String
    Private _VC_Secondary_Contact_Role As String
    Private _N_Company_Level As Integer
    Private _B_Company_Is_Deleted As Boolean
#End Region

#Region "Private Variables tbl_User"
    Private _VC_User_Login_ID As String
    Private _VC_User_Password As String
    Private _VC_User_First_Name As String
    Private _VC_User_Last_Name As String
    Private _VC_User_Email_Id As String
    Private _VC_User_Phone_Num As String
    Private _VC_User_Cell_Num As String
    Private _VC_User_Fax_Num As String
    Private _VC_User_Level As String
    ''' <summary>
    ''' Both Date fields default to Date.MinValue (1 January 0001) when their setters are never
    ''' called.
    ''' </summary>
    Private _SDT_Authentication_Request_date As Date
    Private _B_Is_Authentication_File_Downloaded As Boolean
    Private _SDT_Authentication_Approval_Date As Date
    Private _B_User_Is_Active As Boolean
    Private _B_User_Is_Deleted As Boolean


    ''' <summary>
    ''' The ICD and CPT code and description fields sit in the tbl_User region. Their setters are in
    ''' the same region, not in a region of their own.
    ''' </summary>
    Private _VC_ICD_Code As String
    Private _VC_ICD_Desc As String
    Private _VC_ICD_Full_Desc As String
    Private _VC_CPT_Code As String
    Private _VC_CPT_Desc As String
    Private _VC_CPT_Full_Desc As String
    Private _VC_IP_Address As String
    Private _VC_Middle_Name As String
    Private _VC_Forgot_Question As String
    Private _VC_Forgot_Answer As String
    Private _VC_Work_Group As String
    Private _VC_Work_Group_Code As String
    Private _VC_Designation As String
    Private _VC_Remarks As String
    Private _B_Is_Admin As Boolean
    Private _VC_User_ComputerName As String
    Private _VC_User_UserDomain As String
    Private _VC_User_UserName As String
#End Region

#Region "Private Variables tbl_UADUserImage"
    ''' <summary>
    ''' The image trio mirrors the preference trio: a schema string, an Integer mapping value and a
    ''' document string, each set only through its own setter.
    ''' </summary>
    Private _strXMLSchemaForImage As String
    Private _nXMLMapImage As Integer
    Private _strXMLDocImage As String

#End Region

#Region "Private Variables tbl_Supp_Insurance"
    Private _N_Insurance_ID As Integer
    Private _VC_Insurance_Name As String
    Private _VC_Insurance_Address1 As String
    Private _VC_Insurance_Address2 As String
    Private _VC_Insurance_City As String
    Private _VC_Insurance_State As String
    Private _VC_Insurance_Zip As String
    Private _VC_Insurance_Country As String
    Private _VC_Insurance_Phone As String
    Private _VC_Insurance_Fax As String
#End Region

#Region "Private Variables tbl_Supp_Reasons"
    ''' <summary>
    ''' _B_Is_Active and _B_Is_Deleted belong to this reason region. They are separate from
    ''' _B_User_Is_Active, _B_User_Is_Deleted, _B_Group_Is_Active and _B_Group_Is_Deleted, and
    ''' setting one never changes the others.
    ''' </summary>
    Private _N_Reason_ID As Integer
    Private _VC_Reason_Code As String
    Private _VC_Reason_Description As String
    Private _VC_Name As String
    Private _VC_Description As String
    Private _B_Is_Active As Boolean
    Private _B_Is_Deleted As Boolean
    Private _SDT_Creation_Date As Date
    Private _SDT_Modification_Date As Date
#End Region

#Region "Private Variables tbl_Sec_Permission"
    ''' <summary>
    ''' _N_FlagSecurity and _N_SP_ID are distinct from _N_Group_FlagSecurity and _N_Group_SP_ID
    ''' further down. Each pair is written only by its own P_ setter.
    ''' </summary>
    Private _N_FlagSecurity As Integer
    Private _N_SP_ID As Integer
#End Region

#Region "Private Variables tbl_Sec_SecurityGroup_SecPermission_Map"
    Private _N_SGSP_ID As Integer
    ''' <summary>
    ''' _FK_N_SecurityGroup_ID and _FK_N_SecGroupId are two independent fields with two separate
    ''' setters. Setting one leaves the other at 0.
    ''' </summary>
    Private _FK_N_SecurityGroup_ID As Integer
    Private _FK_N_User_ID As Integer
    Private _FK_N_SecGroupId As Integer
    Private _Fk_N_SecPermission_ID As Integer
    Private _B_Is_SecUserMapActive As Boolean
    Private _B_Is_SecUserMapDeleted As Boolean
    Private _SDT_SecUserMapCreation_Date As Date
    Private _SDT_SecUserMapModification_Date As Date
#End Region

#Region "Private Variables UserSecurityGroupMap"
    Private _N_FlagUserSecurityGroupMap As Integer
    Private _N_USGM_ID As Integer
    ''' <summary>
    ''' The field is spelled _VC_GorupName, while its setter is P_VC_Group_Name. Search for the
    ''' field spelling when tracing where the group name is stored.
    ''' </summary>
    Private _VC_GorupName As String
    Private _VC_GroupDescription As String
    Private _B_Group_Is_Active As Boolean
    Private _B_Group_Is_Deleted As Boolean
    Private _SDT_Group_Creation_Date As Date
    Private _SDT_Group_Modification_Date As Date
#End Region

#Region "tbl_Sec_SecurityGroup"
    Private _N_Group_FlagSecurity As Integer
    Private _N_Group_SP_ID As Integer
#End Region

#Region "Constructor"
    ''' <summary>
    ''' The constructor only stores the string and opens nothing. A malformed string surfaces later,
    ''' when an audit method builds its SqlConnection or opens it. Both steps sit outside that
    ''' method's Try, so the exception reaches the caller.
    ''' </summary>
    Public Sub New(ByVal ConnectionString As String)
        strConnectionString = ConnectionString
    End Sub
#End Region

#Region "Public Properties UPreferences"

    ''' <summary>
    ''' Every property in this class is WriteOnly. Callers can set values but cannot read them back,
    ''' and each setter stores the value unchanged, with no validation, trimming or conversion.
    ''' </summary>
    Public WriteOnly Property p_XMLSchemaForUPreferences() As String
        Set(ByVal Value As String)
            _strXMLSchemaForUPreferences = Value
        End Set
    End Property

    Public WriteOnly Property p_XMLMappingForUPreferences() As Integer
        Set(ByVal Value As Integer)
            _nXMLMappingForUPreferences = Value
        End Set
    End Property

    Public WriteOnly Property p_XMLDocumentForUPreferences() As String
        Set(ByVal Value As String)
            _strXMLDocumentForUPreferences = Value
        End Set
    End Property
    ''' <summary>
    ''' p_VC_ID is the only setter for _VC_ID. It sits in the preference region although its field
    ''' is declared in the company region.
    ''' </summary>
    Public WriteOnly Property p_VC_ID() As String
        Set(ByVal Value As String)
            _VC_ID = Value
        End Set
    End Property

#End Region

#Region "Public Properties Company"
    Public WriteOnly Property p_N_Company_ID() As Integer
        Set(ByVal Value As Integer)
            _N_Company_ID = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Company_ID() As String
        Set(ByVal Value As String)
            _VC_Company_ID = Value
        End Set
    End Property

    Public WriteOnly Property p_N_Company_Random_ID() As Integer
        Set(ByVal Value As Integer)
            _N_Company_Random_ID = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Company_Name() As String
        Set(ByVal Value As String)
            _VC_Company_Name = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Company_Address1() As String
        Set(ByVal Value As String)
            _VC_Company_Address1 = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Company_Address2() As String
        Set(ByVal Value As String)
            _VC_Company_Address2 = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Company_City() As String
        Set(ByVal Value As String)
            _VC_Company_City = Value
        End Set
    End Property


    Public WriteOnly Property p_VC_Company_Country() As String
        Set(ByVal Value As String)
            _VC_Company_Country = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Company_State() As String
        Set(ByVal Value As String)
            _VC_Company_State = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Company_Zip_Code() As String
        Set(ByVal Value As String)
            _VC_Company_Zip_Code = Value
        End Set
    End Property

    ''' <summary>
    ''' Assigning Nothing clears the stored logo reference. Any array passed in is kept by
    ''' reference, as noted on its field.
    ''' </summary>
    Public WriteOnly Property p_VC_Company_Logo() As Byte()
        Set(ByVal Value As Byte())
            _VC_Company_Logo = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Primary_Contact_Salutation() As String
        Set(ByVal Value As String)
            _VC_Primary_Contact_Salutation = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Primary_Contact_First_Name() As String
        Set(ByVal Value As String)
            _VC_Primary_Contact_First_Name = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Primary_Contact_Initial() As String
        Set(ByVal Value As String)
            _VC_Primary_Contact_Initial = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Primary_Contact_Last_Name() As String
        Set(ByVal Value As String)
            _VC_Primary_Contact_Last_Name = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Primary_Contact_Nick_Name() As String
        Set(ByVal Value As String)
            _VC_Primary_Contact_Nick_Name = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Primary_Contact_Phone_Num() As String
        Set(ByVal Value As String)
            _VC_Primary_Contact_Phone_Num = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Primary_Contact_Cell_Num() As String
        Set(ByVal Value As String)
            _VC_Primary_Contact_Cell_Num = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Primary_Contact_Email_ID() As String
        Set(ByVal Value As String)
            _VC_Primary_Contact_Email_ID = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Primary_Contact_Role() As String
        Set(ByVal Value As String)
            _VC_Primary_Contact_Role = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Secondary_Contact_Salutation() As String
        Set(ByVal Value As String)
            _VC_Secondary_Contact_Salutation = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Secondary_Contact_First_Name() As String
        Set(ByVal Value As String)
            _VC_Secondary_Contact_First_Name = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Secondary_Contact_Initial() As String
        Set(ByVal Value As String)
            _VC_Secondary_Contact_Initial = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Secondary_Contact_Last_Name() As String
        Set(ByVal Value As String)
            _VC_Secondary_Contact_Last_Name = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Secondary_Contact_Nick_Name() As String
        Set(ByVal Value As String)
            _VC_Secondary_Contact_Nick_Name = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Secondary_Contact_Phone_Num() As String
        Set(ByVal Value As String)
            _VC_Secondary_Contact_Phone_Num = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Secondary_Contact_Cell_Num() As String
        Set(ByVal Value As String)
            _VC_Secondary_Contact_Cell_Num = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Secondary_Contact_Email_ID() As String
        Set(ByVal Value As String)
            _VC_Secondary_Contact_Email_ID = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Secondary_Contact_Role() As String
        Set(ByVal Value As String)
            _VC_Secondary_Contact_Role = Value
        End Set
    End Property

    Public WriteOnly Property p_N_Company_Level() As Integer
        Set(ByVal Value As Integer)
            _N_Company_Level = Value
        End Set
    End Property

    Public WriteOnly Property p_B_Company_Is_Deleted() As Boolean
        Set(ByVal Value As Boolean)
            _B_Company_Is_Deleted = Value
        End Set
    End Property
#End Region

#Region "Public Properties tbl_User"

    Public WriteOnly Property p_VC_User_Login_ID() As String
        Set(ByVal Value As String)
            _VC_User_Login_ID = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_User_Password() As String
        Set(ByVal Value As String)
            _VC_User_Password = Value
        End Set
    End Property

    ''' <summary>
    ''' The ICD and CPT setters live among the user setters. They write only their own fields and
    ''' change no user field.
    ''' </summary>
    Public WriteOnly Property p_VC_ICD_Code() As String
        Set(ByVal Value As String)
            _VC_ICD_Code = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_ICD_Desc() As String
        Set(ByVal Value As String)
            _VC_ICD_Desc = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_ICD_Full_Desc() As String
        Set(ByVal Value As String)
            _VC_ICD_Full_Desc = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_CPT_Code() As String
        Set(ByVal Value As String)
            _VC_CPT_Code = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_CPT_Desc() As String
        Set(ByVal Value As String)
            _VC_CPT_Desc = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_CPT_Full_Desc() As String
        Set(ByVal Value As String)
            _VC_CPT_Full_Desc = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_User_First_Name() As String
        Set(ByVal Value As String)
            _VC_User_First_Name = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_IP_Address() As String
        Set(ByVal Value As String)
            _VC_IP_Address = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_User_Last_Name() As String
        Set(ByVal Value As String)
            _VC_User_Last_Name = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_User_Email_Id() As String
        Set(ByVal Value As String)
            _VC_User_Email_Id = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_User_Phone_Num() As String
        Set(ByVal Value As String)
            _VC_User_Phone_Num = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_User_Cell_Num() As String
        Set(ByVal Value As String)
            _VC_User_Cell_Num = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_User_Fax_Num() As String
        Set(ByVal Value As String)
            _VC_User_Fax_Num = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_User_Level() As String
        Set(ByVal Value As String)
            _VC_User_Level = Value
        End Set
    End Property

    ''' <summary>
    ''' Any Date, including Date.MinValue, is stored as passed. No range check happens in this
    ''' class.
    ''' </summary>
    Public WriteOnly Property p_SDT_Authentication_Request_date() As Date
        Set(ByVal Value As Date)
            _SDT_Authentication_Request_date = Value
        End Set
    End Property

    Public WriteOnly Property p_B_Is_Authentication_File_Downloaded() As Boolean
        Set(ByVal Value As Boolean)
            _B_Is_Authentication_File_Downloaded = Value
        End Set
    End Property

    Public WriteOnly Property p_SDT_Authentication_Approval_Date() As Date
        Set(ByVal Value As Date)
            _SDT_Authentication_Approval_Date = Value
        End Set
    End Property

    Public WriteOnly Property p_B_User_Is_Active() As Boolean
        Set(ByVal Value As Boolean)
            _B_User_Is_Active = Value
        End Set
    End Property

    Public WriteOnly Property p_B_User_Is_Deleted() As Boolean
        Set(ByVal Value As Boolean)
            _B_User_Is_Deleted = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Middle_Name() As String
        Set(ByVal Value As String)
            _VC_Middle_Name = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Forgot_Question() As String
        Set(ByVal Value As String)
            _VC_Forgot_Question = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Forgot_Answer() As String
        Set(ByVal Value As String)
            _VC_Forgot_Answer = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Work_Group() As String
        Set(ByVal Value As String)
            _VC_Work_Group = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Work_Group_Code() As String
        Set(ByVal Value As String)
            _VC_Work_Group_Code = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Designation() As String
        Set(ByVal Value As String)
            _VC_Designation = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_Remarks() As String
        Set(ByVal Value As String)
            _VC_Remarks = Value
        End Set
    End Property

    Public WriteOnly Property p_B_Is_Admin() As Boolean
        Set(ByVal Value As Boolean)
            _B_Is_Admin = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_User_ComputerName() As String
        Set(ByVal Value As String)
            _VC_User_ComputerName = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_User_UserDomain() As String
        Set(ByVal Value As String)
            _VC_User_UserDomain = Value
        End Set
    End Property

    Public WriteOnly Property p_VC_User_UserName() As String
        Set(ByVal Value As String)
            _VC_User_UserName = Value
        End Set
    End Property


#End Region

#Region "Public Properties tbl_UADUserImage"
    Public WriteOnly Property p_XMLSchemaForImage() As String
        Set(ByVal Value As String)
            _strXMLSchemaForImage = Value
        End Set
    End Property

    Public WriteOnly Property p_XMLMappingForImage() As Integer
        Set(ByVal Value As Integer)
            _nXMLMapImage = Value
        End Set
    End Property

    Public WriteOnly Property p_XMLDocumentForImage() As String
        Set(ByVal Value As String)
            _strXMLDocImage = Value
        End Set
    End Property

#End Region

#Region "Public Properties tbl_Supp_Insurance"
    Public WriteOnly Property p_N_Insurance_ID() As Integer
        Set(ByVal Value As Integer)
            _N_Insurance_ID = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Insurance_Name() As String
        Set(ByVal Value As String)
            _VC_Insurance_Name = Value
        End Set
    End Property
    ''' <summary>
    ''' Names in this region switch from p_ to P_. Visual Basic names are case-insensitive, so
    ''' callers may write either casing and reach the same property.
    ''' </summary>
    Public WriteOnly Property P_VC_Insurance_Address1() As String
        Set(ByVal Value As String)
            _VC_Insurance_Address1 = Value
        End Set
    End Property
    Public WriteOnly Property P_VC_Insurance_Address2() As String
        Set(ByVal Value As String)
            _VC_Insurance_Address2 = Value
        End Set
    End Property
    Public WriteOnly Property P_VC_Insurance_City() As String
        Set(ByVal Value As String)
            _VC_Insurance_City = Value
        End Set
    End Property
    Public WriteOnly Property P_VC_Insurance_State() As String
        Set(ByVal Value As String)
            _VC_Insurance_State = Value
        End Set
    End Property
    Public WriteOnly Property P_VC_Insurance_Zip() As String
        Set(ByVal Value As String)
            _VC_Insurance_Zip = Value
        End Set
    End Property
    Public WriteOnly Property P_VC_Insurance_Country() As String
        Set(ByVal Value As String)
            _VC_Insurance_Country = Value
        End Set
    End Property
    Public WriteOnly Property P_VC_Insurance_Phone() As String
        Set(ByVal Value As String)
            _VC_Insurance_Phone = Value
        End Set
    End Property
    Public WriteOnly Property P_VC_Insurance_Fax() As String
        Set(ByVal Value As String)
            _VC_Insurance_Fax = Value
        End Set
    End Property

#End Region

#Region "Public Properties tbl_Supp_Resons"

    Public WriteOnly Property p_N_Reason_ID() As Integer
        Set(ByVal Value As Integer)
            _N_Reason_ID = Value
        End Set
    End Property
    Public WriteOnly Property p_VC_Reason_Code() As String
        Set(ByVal Value As String)
            _VC_Reason_Code = Value
        End Set
    End Property
    Public WriteOnly Property P_VC_Reason_Description() As String
        Set(ByVal Value As String)
            _VC_Reason_Description = Value
        End Set
    End Property
    Public WriteOnly Property P_VC_Name() As String
        Set(ByVal Value As String)
            _VC_Name = Value
        End Set
    End Property
    Public WriteOnly Property P_VC_Description() As String
        Set(ByVal Value As String)
            _VC_Description = Value
        End Set
    End Property
    ''' <summary>
    ''' This setter writes the reason-region flag _B_Is_Active, not _B_User_Is_Active or
    ''' _B_Group_Is_Active.
    ''' </summary>
    Public WriteOnly Property P_B_Is_Active() As Boolean
        Set(ByVal Value As Boolean)
            _B_Is_Active = Value
        End Set
    End Property
    Public WriteOnly Property P_B_Is_Deleted() As Boolean
        Set(ByVal Value As Boolean)
            _B_Is_Deleted = Value
        End Set
    End Property
    Public WriteOnly Property P_SDT_Creation_Date() As Date
        Set(ByVal Value As Date)
            _SDT_Creation_Date = Value
        End Set
    End Property
    Public WriteOnly Property P_SDT_Modification_Date() As Date
        Set(ByVal Value As Date)
            _SDT_Modification_Date = Value
        End Set
    End Property

#End Region

#Region "Public Properties tbl_Sec_Permission"

    ''' <summary>
    ''' P_N_FlagSecurity sets the permission-region flag. The group flag has its own setter,
    ''' P_N_Group_FlagSecurity, at the end of the class.
    ''' </summary>
    Public WriteOnly Property P_N_FlagSecurity() As Integer
        Set(ByVal Value As Integer)
            _N_FlagSecurity = Value
        End Set
    End Property

    Public WriteOnly Property P_N_SP_ID() As Integer
        Set(ByVal Value As Integer)
            _N_SP_ID = Value
        End Set
    End Property

#End Region

#Region "Public Properties tbl_Sec_SecurityGroup_SecPermission_Map"

    Public WriteOnly Property P_N_SGSP_ID() As Integer
        Set(ByVal Value As Integer)
            _N_SGSP_ID = Value
        End Set
    End Property

    Public WriteOnly Property P_FK_N_SecurityGroup_ID() As Integer
        Set(ByVal Value As Integer)
            _FK_N_SecurityGroup_ID = Value
        End Set
    End Property

    Public WriteOnly Property P_FK_N_User_ID() As Integer
        Set(ByVal Value As Integer)
            _FK_N_User_ID = Value
        End Set
    End Property

    ''' <summary>
    ''' P_FK_N_SecGroupId writes _FK_N_SecGroupId only. P_FK_N_SecurityGroup_ID above writes the
    ''' other field.
    ''' </summary>
    Public WriteOnly Property P_FK_N_SecGroupId() As Integer
        Set(ByVal Value As Integer)
            _FK_N_SecGroupId = Value
        End Set
    End Property

    Public WriteOnly Property P_Fk_N_SecPermission_ID() As Integer
        Set(ByVal Value As Integer)
            _Fk_N_SecPermission_ID = Value
        End Set
    End Property

    Public WriteOnly Property P_B_Is_SecUserMapActive() As Boolean
        Set(ByVal Value As Boolean)
            _B_Is_SecUserMapActive = Value
        End Set
    End Property

    Public WriteOnly Property P_B_Is_SecUserMapDeleted() As Boolean
        Set(ByVal Value As Boolean)
            _B_Is_SecUserMapDeleted = Value
        End Set
    End Property

    Public WriteOnly Property P_SDT_SecUserMapCreation_Date() As Date
        Set(ByVal Value As Date)
            _SDT_SecUserMapCreation_Date = Value
        End Set
    End Property

    Public WriteOnly Property P_SDT_SecUserMapModification_Date() As Date
        Set(ByVal Value As Date)
            _SDT_SecUserMapModification_Date = Value
        End Set
    End Property

#End Region

#Region "Public Properties UserSecurityGroupMap"

    Public WriteOnly Property P_N_FlagUserSecurityGroupMap() As Integer
        Set(ByVal Value As Integer)
            _N_FlagUserSecurityGroupMap = Value
        End Set
    End Property

    Public WriteOnly Property P_N_USGM_ID() As Integer
        Set(ByVal Value As Integer)
            _N_USGM_ID = Value
        End Set
    End Property

    ''' <summary>
    ''' The name differs from its backing field: the value is stored in _VC_GorupName.
    ''' </summary>
    Public WriteOnly Property P_VC_Group_Name() As String
        Set(ByVal Value As String)
            _VC_GorupName = Value
        End Set
    End Property

    Public WriteOnly Property P_VC_Group_Description() As String
        Set(ByVal Value As String)
            _VC_GroupDescription = Value
        End Set
    End Property

    Public WriteOnly Property P_B_Group_Is_Active() As Boolean
        Set(ByVal Value As Boolean)
            _B_Group_Is_Active = Value
        End Set
    End Property

    Public WriteOnly Property P_B_Group_Is_Deleted() As Boolean
        Set(ByVal Value As Boolean)
            _B_Group_Is_Deleted = Value
        End Set
    End Property

    Public WriteOnly Property P_SDT_Group_Creation_Date() As Date
        Set(ByVal Value As Date)
            _SDT_Group_Creation_Date = Value
        End Set
    End Property

    Public WriteOnly Property P_SDT_Group_Modification_Date() As Date
        Set(ByVal Value As Date)
            _SDT_Group_Modification_Date = Value
        End Set
    End Property

#End Region

#Region "tbl_Sec_SecurityGroup"
    ''' <summary>
    ''' The group flag and group id setters write _N_Group_FlagSecurity and _N_Group_SP_ID. These
    ''' fields are independent of the permission-region pair set by P_N_FlagSecurity and P_N_SP_ID.
    ''' </summary>
    Public WriteOnly Property P_N_Group_FlagSecurity() As Integer
        Set(ByVal Value As Integer)
            _N_Group_FlagSecurity = Value
        End Set
    End Property

    Public WriteOnly Property P_N_Group_SP_ID() As Integer
        Set(ByVal Value As Integer)
            _N_Group_SP_ID = Value
        End Set
    End Property
#End Region

#Region "AUDIT TRAIL"
    ''' <summary>
    ''' Writes one audit row by calling prc_I_tbl_Audit_Trail with the login, description and IP
    ''' address. Errors from ExecuteNonQuery or Commit are caught and turned into _strException
    ''' text. The method returns normally either way, so that field is the only sign of such a
    ''' failure.
    ''' </summary>
    Public Sub InsertAuditTrail(ByVal VC_Login_ID As String, ByVal VC_Audit_Desc As String, ByVal VC_IP_Address As String)
        ' A new connection and command replace sqlCon and sqlCmd on every call. Anything still
        ' referencing the previous objects through these members sees the new ones after this
        ' point.
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand("prc_I_tbl_Audit_Trail", sqlCon)
        sqlCmd.CommandType = CommandType.StoredProcedure

        ' Parameters are VarChar with no size, so ADO.NET sizes each one from its value. An
        ' argument of Nothing is assigned as is, not converted to DBNull.Value, and ADO.NET then
        ' treats that parameter as not supplied.
        sqlCmd.Parameters.Add("@VC_Login_ID", SqlDbType.VarChar).Value = VC_Login_ID
        sqlCmd.Parameters.Add("@VC_Audit_Desc", SqlDbType.VarChar).Value = VC_Audit_Desc
        sqlCmd.Parameters.Add("@VC_Audit_IP_Address", SqlDbType.VarChar).Value = VC_IP_Address


        ' Open and BeginTransaction sit before the Try. A connection or transaction failure
        ' therefore propagates to the caller, _strException stays unchanged, and the Finally block
        ' is never entered.
        sqlCon.Open()
        Dim tr As SqlTransaction = sqlCon.BeginTransaction
        ' The command must be tied to the transaction. SqlCommand throws InvalidOperationException
        ' when its connection has a pending local transaction and the command's Transaction
        ' property is not set.
        sqlCmd.Transaction = tr

        Try
            sqlCmd.ExecuteNonQuery()
            ' Commit is inside the Try, so a failing commit is handled by the same Catch branches
            ' as a failing execute.
            tr.Commit()
        Catch ex As SqlException
            Try
                ' Rollback is wrapped because it can throw when the server has already ended the
                ' transaction. Swallowing that error keeps the original SqlException's details for
                ' _strException.
                tr.Rollback()
            Catch rbEx As Exception
                ' The transaction may already have ended with the connection.
            End Try
            ' With ex.Number 123, Message "M" and Source "S", this yields "123|Error: M<BR>Error
            ' reported by: S". Text before the first "|" is the SQL error number only in this
            ' branch.
            _strException = Convert.ToString(ex.Number)
            _strException = _strException & "|Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.Source
        Catch ex As Exception

            ' This branch does not roll back. The uncommitted transaction ends when Close runs in
            ' Finally, because closing a SqlConnection rolls back pending local work. The text has
            ' no number prefix, and this Catch must stay after the SqlException one or that branch
            ' would never be reached.
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.Source & "<BR>"
            _strException = _strException & "No changes has been made in the database"

        Finally
            ' Close runs after success and after either caught failure. sqlCmd keeps its last
            ' command until the next call replaces it.
            sqlCon.Close()
        End Try
    End Sub

    Public Sub InsertAuditTrail(ByVal VC_Login_ID As String, ByVal VC_Audit_Desc As String, ByVal VC_IP_Address As String, ByVal VC_Audit_Type As Integer)
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand("prc_I_tbl_Audit_Trail", sqlCon)
        sqlCmd.CommandType = CommandType.StoredProcedure

        sqlCmd.Parameters.Add("@VC_Login_ID", SqlDbType.VarChar).Value = VC_Login_ID
        sqlCmd.Parameters.Add("@VC_Audit_Desc", SqlDbType.VarChar).Value = VC_Audit_Desc
        sqlCmd.Parameters.Add("@VC_Audit_IP_Address", SqlDbType.VarChar).Value = VC_IP_Address
        ' VC_Audit_Type is an Integer despite its VC_ prefix and is sent as SqlDbType.Int, so any
        ' Integer value, including 0 and negatives, goes through unchecked.
        sqlCmd.Parameters.Add("@VC_Audit_Type", SqlDbType.Int).Value = VC_Audit_Type
        

        ' As in the other overload, a failure to open the connection or begin the transaction
        ' escapes to the caller without touching _strException.
        sqlCon.Open()
        Dim tr As SqlTransaction = sqlCon.BeginTransaction
        ' Each call creates its own transaction covering only this one procedure call. Two audit
        ' rows written by two calls commit independently, and a later failure never undoes an
        ' earlier row.
        sqlCmd.Transaction = tr

        Try
            sqlCmd.ExecuteNonQuery()
            tr.Commit()
        Catch ex As SqlException
            Try
                ' An error raised while rolling back is discarded so that the SQL error number and
                ' message below are still recorded.
                tr.Rollback()
            Catch rbEx As Exception
                ' The transaction may already have ended with the connection.
            End Try
            ' This branch ends after the source with no trailing <BR>. The general branch adds one
            ' plus a fixed third sentence, so HTML shown from _strException has two lines here and
            ' three there.
            _strException = Convert.ToString(ex.Number)
            _strException = _strException & "|Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.Source
        Catch ex As Exception

            ' A non-SQL error, such as an InvalidOperationException from the command, leaves the
            ' open transaction to be ended by the Close in Finally.
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.Source & "<BR>"
            _strException = _strException & "No changes has been made in the database"

        Finally
            ' Closing here also returns the connection to the pool when pooling is enabled. No
            ' connection from this call stays open past this point.
            sqlCon.Close()
        End Try
    End Sub
#End Region

End Class
