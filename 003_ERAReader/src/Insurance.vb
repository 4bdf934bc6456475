Imports Microsoft.VisualBasic
Imports System
Imports System.Web
Imports System.Web.Security
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.WebControls.WebControl
Imports System.Web.UI.HtmlControls
Imports System.Data
Imports System.Data.SqlClient

Imports ERAReader.BO

''' <summary>
''' This class does data access for 270/271 eligibility records, hospitals and insurance companies.
''' The write-only properties stage the values that the insert, update and delete methods send. No
''' method throws: failures are recorded for GetException, and each write runs in its own
''' transaction that is rolled back when it fails.
''' </summary>
Public Class Insurance
    Inherits SQLDBClass

    Private _isDisposed As Boolean = False
    ''' <summary>
    ''' Only failing calls assign this field, and nothing clears it. After one failure, GetException
    ''' on the same instance keeps returning that message even after later calls succeed. The
    ''' message holds &lt;BR&gt; tags for HTML display.
    ''' </summary>
    Public _strException As String
    Public INSID As Integer

    Private _VC_User_Name As String
    Private _VC_270 As String

    Private _N_insurance_ID As Integer
    Private _VC_Company_Name As String
    Private _VC_Insurance_Company_Code As String
    ''' <summary>
    ''' Both electronic-billing flags start as False and go out as SqlDbType.Bit from
    ''' InsertInsurance and UpdateInsurance only. The hospital methods ignore them.
    ''' </summary>
    Private _B_Is_Bill_Electronic As Boolean
    Private _B_Is_Claim_Bill_Electronic As Boolean
    Private _VC_Insurance_Address1 As String
    Private _VC_Insurance_Address2 As String
    Private _VC_Insurance_City As String
    Private _VC_Insurance_State As String
    Private _VC_Insurance_Zip_Code As String
    Private _VC_Insurance_PO_Box As String
    Private _VC_insurance_Country As String
    Private _VC_Insurance_Phone As String
    Private _VC_Insurance_Fax As String
    ''' <summary>
    ''' The email ID here and the RSS link two fields below go out only from InsertInsurance and
    ''' UpdateInsurance.
    ''' </summary>
    Private _VC_Insurance_Email_ID As String
    Private _VC_Insurance_Service_Code As String
    Private _VC_Insurance_RSS_Link As String
    ''' <summary>
    ''' As an Integer this field cannot be unset. It starts at 0, so a caller that never sets it
    ''' leads both insurance writes to send NULL.
    ''' </summary>
    Private _N_Insurance_Third_party_ID As Integer
    Private _VC_Insurance_Alias_Name As String
    Private _VC_Insurance_Memo As String
    ''' <summary>
    ''' Only InsertInsurance reads the creation user and date. UpdateInsurance has no parameter for
    ''' either, so setting them before an update has no effect.
    ''' </summary>
    Private _VC_Insurance_CreatedBy_IDF As String
    Private _SDT_Insurance_Created_ON As Date
    ''' <summary>
    ''' Both InsertInsurance and UpdateInsurance send the modifying user and modified date.
    ''' </summary>
    Private _VC_Insurance_ModifiedBy_IDF As String
    Private _SDT_Insurance_Modified_ON As Date
    ''' <summary>
    ''' Both insurance writes send the payer ID and the claim filing indicator below it, but each
    ''' uses different parameter names for them.
    ''' </summary>
    Private _VC_insurance_Payer_Id As String
    Private _VC_Claim_Filling_Indicator As String
    Private _strXMLSchemaForLocation As String
    Private _nXMLMapLocation As Integer
    Private _strXMLDocLocation As String
    Private _strXMLSchemaForEDI As String
    Private _nXMLMapEDI As Integer
    Private _strXMLDocEDI As String
    Private _strXMLSchemaForRO As String
    Private _nXMLMapRO As Integer
    Private _strXMLDocRO As String
    Private _strXMLSchemaForDOC As String
    Private _nXMLMapDOC As Integer
    Private _strXMLDocDOC As String
    Private _strXMLSchemaForCONT As String
    Private _nXMLMapCONT As Integer
    Private _strXMLDocCONT As String
    Private _strXMLSchemaForSTC As String
    Private _nXMLMapSTC As Integer
    Private _strXMLDocSTC As String



    ''' <summary>
    ''' The constructor only stores the connection string. Each method opens and closes its own
    ''' connection.
    ''' </summary>
    Public Sub New(ByVal ConnectionString As String)
        ' Every method passes strConnectionString to a new SqlConnection. Nothing checks it here,
        ' so a malformed string shows up only when a later method constructs its connection.
        strConnectionString = ConnectionString
    End Sub
    ''' <summary>
    ''' These setters are write-only, and their values stay on the instance between calls. A reused
    ''' instance sends values left over from an earlier insert or update unless each one is set
    ''' again.
    ''' </summary>
    Public WriteOnly Property p_VC_User_Name() As String
        Set(ByVal value As String)
            _VC_User_Name = value
        End Set
    End Property
    ''' <summary>
    ''' Only Insert271 needs this value, and no other method reads the field it sets.
    ''' </summary>
    Public WriteOnly Property p_VC_270() As String
        Set(ByVal value As String)
            _VC_270 = value
        End Set
    End Property

    ''' <summary>
    ''' This is the only way to choose the target row for the update and delete methods, so set it
    ''' before calling any of them. The insert methods return their new key through INSID instead.
    ''' </summary>
    Public WriteOnly Property p_N_insurance_ID() As Integer
        Set(ByVal value As Integer)
            _N_insurance_ID = value
        End Set
    End Property

    Public WriteOnly Property p_VC_Insurance_Company_Code() As String
        Set(ByVal value As String)
            _VC_Insurance_Company_Code = value
        End Set
    End Property
    Public WriteOnly Property p_B_Is_Claim_Bill_Electronic() As Boolean
        Set(ByVal value As Boolean)
            _B_Is_Claim_Bill_Electronic = value
        End Set
    End Property
    Public WriteOnly Property p_B_Is_Bill_Electronic() As Boolean
        Set(ByVal value As Boolean)
            _B_Is_Bill_Electronic = value
        End Set
    End Property
    Public WriteOnly Property p_VC_Company_Name() As String
        Set(ByVal value As String)
            _VC_Company_Name = value
        End Set
    End Property

    Public WriteOnly Property p_VC_Insurance_Address1() As String
        Set(ByVal value As String)
            _VC_Insurance_Address1 = value
        End Set
    End Property

    Public WriteOnly Property p_VC_Insurance_Address2() As String
        Set(ByVal value As String)
            _VC_Insurance_Address2 = value
        End Set
    End Property

    Public WriteOnly Property p_VC_Insurance_City() As String
        Set(ByVal value As String)
            _VC_Insurance_City = value
        End Set
    End Property

    Public WriteOnly Property p_VC_Insurance_State() As String
        Set(ByVal value As String)
            _VC_Insurance_State = value
        End Set
    End Property

    Public WriteOnly Property p_VC_Insurance_Zip_Code() As String
        Set(ByVal value As String)
            _VC_Insurance_Zip_Code = value
        End Set
    End Property

    Public WriteOnly Property p_VC_Insurance_PO_Box() As String
        Set(ByVal value As String)
            _VC_Insurance_PO_Box = value
        End Set
    End Property


    Public WriteOnly Property p_VC_insurance_Country() As String
        Set(ByVal value As String)
            _VC_insurance_Country = value
        End Set
    End Property

    Public WriteOnly Property p_VC_Insurance_Phone() As String
        Set(ByVal value As String)
            _VC_Insurance_Phone = value
        End Set
    End Property

    Public WriteOnly Property p_VC_Insurance_Fax() As String
        Set(ByVal value As String)
            _VC_Insurance_Fax = value
        End Set
    End Property

    Public WriteOnly Property p_VC_Insurance_Email_ID() As String
        Set(ByVal value As String)
            _VC_Insurance_Email_ID = value
        End Set
    End Property

    Public WriteOnly Property p_VC_Insurance_Service_Code() As String
        Set(ByVal value As String)
            _VC_Insurance_Service_Code = value
        End Set
    End Property

    Public WriteOnly Property p_VC_Insurance_RSS_Link() As String
        Set(ByVal value As String)
            _VC_Insurance_RSS_Link = value
        End Set
    End Property

    ''' <summary>
    ''' Only exactly 0 is replaced by NULL when this is sent. Every other value, a negative one
    ''' included, goes out as given.
    ''' </summary>
    Public WriteOnly Property p_N_Insurance_Third_party_ID() As Integer
        Set(ByVal value As Integer)
            _N_Insurance_Third_party_ID = value
        End Set
    End Property

    Public WriteOnly Property p_VC_Insurance_Alias_Name() As String
        Set(ByVal value As String)
            _VC_Insurance_Alias_Name = value
        End Set
    End Property

    Public WriteOnly Property p_VC_Insurance_Memo() As String
        Set(ByVal value As String)
            _VC_Insurance_Memo = value
        End Set
    End Property

    Public WriteOnly Property p_VC_Insurance_CreatedBy_IDF() As String
        Set(ByVal value As String)
            _VC_Insurance_CreatedBy_IDF = value
        End Set
    End Property

    ''' <summary>
    ''' Only InsertInsurance reads this date, because UpdateInsurance sends no creation date.
    ''' </summary>
    Public WriteOnly Property p_SDT_Insurance_Created_ON() As Date
        Set(ByVal value As Date)
            _SDT_Insurance_Created_ON = value
        End Set
    End Property

    Public WriteOnly Property p_VC_Insurance_ModifiedBy_IDF() As String
        Set(ByVal value As String)
            _VC_Insurance_ModifiedBy_IDF = value
        End Set
    End Property

    ''' <summary>
    ''' InsertInsurance and UpdateInsurance both send this date as SmallDateTime, with the same
    ''' range limits as the creation date.
    ''' </summary>
    Public WriteOnly Property p_SDT_Insurance_Modified_ON() As Date
        Set(ByVal value As Date)
            _SDT_Insurance_Modified_ON = value
        End Set
    End Property

    Public WriteOnly Property p_VC_insurance_Payer_Id() As String
        Set(ByVal value As String)
            _VC_insurance_Payer_Id = value
        End Set
    End Property

    Public WriteOnly Property p_VC_Claim_Filling_Indicator() As String
        Set(ByVal value As String)
            _VC_Claim_Filling_Indicator = value
        End Set
    End Property

    ''' <summary>
    ''' Each schema setter pairs with the mapping and document setters after it. The three go out
    ''' together, and nothing here checks that they agree with each other.
    ''' </summary>
    Public WriteOnly Property p_XMLSchemaForLocation() As String
        Set(ByVal value As String)
            _strXMLSchemaForLocation = value
        End Set
    End Property

    Public WriteOnly Property p_XMLMappingForLocation() As Integer
        Set(ByVal value As Integer)
            _nXMLMapLocation = value
        End Set
    End Property

    Public WriteOnly Property p_XMLDocumentForLocation() As String
        Set(ByVal value As String)
            _strXMLDocLocation = value
        End Set
    End Property

    Public WriteOnly Property p_XMLSchemaForEDI() As String
        Set(ByVal value As String)
            _strXMLSchemaForEDI = value
        End Set
    End Property

    Public WriteOnly Property p_XMLMappingForEDI() As Integer
        Set(ByVal value As Integer)
            _nXMLMapEDI = value
        End Set
    End Property

    Public WriteOnly Property p_XMLDocumentForEDI() As String
        Set(ByVal value As String)
            _strXMLDocEDI = value
        End Set
    End Property

    Public WriteOnly Property p_XMLSchemaForRO() As String
        Set(ByVal value As String)
            _strXMLSchemaForRO = value
        End Set
    End Property

    Public WriteOnly Property p_XMLMappingForRO() As Integer
        Set(ByVal value As Integer)
            _nXMLMapRO = value
        End Set
    End Property

    Public WriteOnly Property p_XMLDocumentForRO() As String
        Set(ByVal value As String)
            _strXMLDocRO = value
        End Set
    End Property
    ''' <summary>
    ''' The STC trio sits between RO and DOC here, and the write methods also add it after RO.
    ''' SqlClient matches stored-procedure parameters by name, so this order has no effect on the
    ''' call.
    ''' </summary>
    Public WriteOnly Property p_XMLSchemaForSTC() As String
        Set(ByVal value As String)
            _strXMLSchemaForSTC = value
        End Set
    End Property
    Public WriteOnly Property p_XMLMappingForSTC() As Integer
        Set(ByVal value As Integer)
            _nXMLMapSTC = value
        End Set
    End Property
    Public WriteOnly Property p_XMLDocumentForSTC() As String
        Set(ByVal value As String)
            _strXMLDocSTC = value
        End Set
    End Property



    Public WriteOnly Property p_XMLSchemaForDOC() As String
        Set(ByVal value As String)
            _strXMLSchemaForDOC = value
        End Set
    End Property

    Public WriteOnly Property p_XMLMappingForDOC() As Integer
        Set(ByVal value As Integer)
            _nXMLMapDOC = value
        End Set
    End Property

    Public WriteOnly Property p_XMLDocumentForDOC() As String
        Set(ByVal value As String)
            _strXMLDocDOC = value
        End Set
    End Property

    Public WriteOnly Property p_XMLSchemaForCONT() As String
        Set(ByVal value As String)
            _strXMLSchemaForCONT = value
        End Set
    End Property

    Public WriteOnly Property p_XMLMappingForCONT() As Integer
        Set(ByVal value As Integer)
            _nXMLMapCONT = value
        End Set
    End Property

    Public WriteOnly Property p_XMLDocumentForCONT() As String
        Set(ByVal value As String)
            _strXMLDocCONT = value
        End Set
    End Property


    Public Sub Insert271(ByVal intCID As Integer, ByVal strUserID As String, ByVal str270 As String, ByVal nPID As Integer)
        Dim objTrans As SqlTransaction = Nothing
        Try
            sqlCon = New SqlConnection(strConnectionString)
            ' As in the read methods, sqlCon and sqlCmd are instance fields, so each write
            ' replaces the connection and command of the previous call on this instance.
            sqlCmd = New SqlCommand("prc_I_tbl_271", sqlCon)
            sqlCmd.CommandType = CommandType.StoredProcedure
            ' @Return is declared Output, so the procedure must assign it as an OUTPUT parameter.
            ' A value from a RETURN statement would not be copied here, because that needs
            ' ParameterDirection.ReturnValue.
            sqlJobparam = sqlCmd.Parameters.Add("@Return", SqlDbType.Int)
            sqlJobparam.Direction = ParameterDirection.Output
            ' @VC_Name takes _VC_270, which is set through p_VC_270, while @VC_270 takes the
            ' str270 argument. Both must be supplied before calling.
            sqlCmd.Parameters.Add("@VC_Name", SqlDbType.Text).Value = _VC_270
            ' intCID, strUserID and nPID go out as given. A Nothing strUserID leaves @VC_UID
            ' without a value, so the procedure uses its default or fails.
            sqlCmd.Parameters.Add("@N_Client_IDF", SqlDbType.Int).Value = intCID
            sqlCmd.Parameters.Add("@VC_UID", SqlDbType.VarChar).Value = strUserID
            sqlCmd.Parameters.Add("@VC_270", SqlDbType.Text).Value = str270
            sqlCmd.Parameters.Add("@N_Patient_IDF", SqlDbType.Int).Value = nPID
            ' The connection opens only after every parameter is built, so a failure while
            ' building parameters happens before any connection is open.
            sqlCon.Open()
            ' The transaction must be assigned to the command before it executes. SqlCommand
            ' refuses to run on a connection that has a pending local transaction the command is
            ' not enlisted in.
            objTrans = sqlCon.BeginTransaction()
            sqlCmd.Transaction = objTrans
            ' The row count from ExecuteNonQuery is discarded, so success means only that the
            ' procedure raised no exception.
            sqlCmd.ExecuteNonQuery()
            ' @Return is read after ExecuteNonQuery and before Commit. If the procedure leaves it
            ' NULL, CInt of DBNull throws and the insert is rolled back. On any failure INSID
            ' keeps the value it had before the call.
            INSID = CInt(sqlCmd.Parameters("@Return").Value)
            objTrans.Commit()
        Catch ex As Exception
            ' objTrans stays Nothing when Open or BeginTransaction fails, so a rollback is
            ' attempted only once a transaction exists.
            If objTrans IsNot Nothing Then objTrans.Rollback()
            ' Write methods report ex.Source, the component that raised the error, while the read
            ' methods report the stack trace and prefix SqlException numbers. Each failure
            ' replaces the whole message, so only the latest is kept, and code that parses it must
            ' handle both shapes.
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.Source & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            ' Close runs after both success and failure, and it is allowed on a connection that
            ' never opened.
            sqlCon.Close()
        End Try
    End Sub
    ''' <summary>
    ''' This reads p_N_insurance_ID and p_VC_User_Name, so set both before calling.
    ''' </summary>
    Public Sub Insert271Temp()
        Dim objTrans As SqlTransaction = Nothing
        Try
            sqlCon = New SqlConnection(strConnectionString)
            sqlCmd = New SqlCommand("prc_Insert_271_Temp", sqlCon)
            sqlCmd.CommandType = CommandType.StoredProcedure
            ' @ID gets _N_insurance_ID. Left unset, that field is 0, which goes out as a real 0
            ' rather than NULL.
            sqlCmd.Parameters.Add("@ID", SqlDbType.Int).Value = _N_insurance_ID
            ' Unlike Delete271Temp, this has no fallback to an empty string, so an unset user name
            ' leaves @VC_User_ID without a value.
            sqlCmd.Parameters.Add("@VC_User_ID", SqlDbType.VarChar).Value = _VC_User_Name
            sqlCon.Open()
            objTrans = sqlCon.BeginTransaction()
            sqlCmd.Transaction = objTrans
            sqlCmd.ExecuteNonQuery()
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
    ''' This removes only the given user's temp rows. Truncate271Temp takes no user.
    ''' </summary>
    Public Sub Delete271Temp(ByVal strUserID As String)
        Dim objTrans As SqlTransaction = Nothing
        Try
            sqlCon = New SqlConnection(strConnectionString)
            ' This command stays at the default CommandType.Text and names the table directly,
            ' while Insert271Temp and Truncate271Temp go through stored procedures.
            sqlCmd = New SqlCommand("Delete from tbl_271_Temp Where VC_User_ID=@VC_User_ID", sqlCon)
            ' A Nothing value would leave the parameter without a value and the query would not
            ' run. Mapping Nothing to "" instead deletes the rows whose user ID is an empty
            ' string.
            sqlCmd.Parameters.Add("@VC_User_ID", SqlDbType.VarChar).Value = If(strUserID, String.Empty)
            sqlCon.Open()
            objTrans = sqlCon.BeginTransaction()
            sqlCmd.Transaction = objTrans
            ' Matching no rows is not an error. The call still commits and leaves _strException as
            ' it was.
            sqlCmd.ExecuteNonQuery()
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
    ''' This takes no arguments and reads no staged property, so this code cannot narrow it to one
    ''' user. Delete271Temp is the method that filters on VC_User_ID.
    ''' </summary>
    Public Sub Truncate271Temp()
        Dim objTrans As SqlTransaction = Nothing
        Try
            sqlCon = New SqlConnection(strConnectionString)
            sqlCmd = New SqlCommand("prc_truncate_271_Temp", sqlCon)
            sqlCmd.CommandType = CommandType.StoredProcedure
            sqlCon.Open()
            objTrans = sqlCon.BeginTransaction()
            sqlCmd.Transaction = objTrans
            sqlCmd.ExecuteNonQuery()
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
    ''' strTableName names the DataTable that Fill creates in the returned DataSet. strUName and
    ''' strType go to the procedure unchanged.
    ''' </summary>
    Public Function Get271EB(ByVal strTableName As String, ByVal strUName As String, ByVal strType As String) As DataSet
        ' ds, sqlCon, sqlCmd and sqlDA are fields, not locals, and every call replaces them. Two
        ' calls on one instance must not run at the same time.
        ds = New DataSet()
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "prc_Select_271"
        sqlCmd.CommandType = CommandType.StoredProcedure
        ' A Nothing strUName or strType leaves its parameter without a value. The procedure then
        ' uses its default or raises an error, and that error lands in _strException.
        sqlCmd.Parameters.Add("@VC_User_ID", SqlDbType.VarChar).Value = strUName
        sqlCmd.Parameters.Add("@Type", SqlDbType.VarChar).Value = strType
        sqlCmd.Connection = sqlCon
        Try
            ' The adapter takes the command as its SelectCommand and has no insert, update or
            ' delete commands, so here it only reads.
            sqlDA = New SqlDataAdapter(sqlCmd)
            ' Fill opens the closed connection itself and closes it again, which is why there is
            ' no explicit Open here.
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            ' A SqlException message starts with the error number and a "|". For example, number
            ' 1205 gives "1205|Error: ...<BR>Error reported by: <stack trace>", so callers can
            ' split on the first "|". Other exceptions carry no number prefix.
            _strException = Convert.ToString(ex.Number)
            ' For a SqlException, Number is the number of the first error in its Errors
            ' collection.
            _strException = _strException & "|" & "Error: " & ex.Message & "<BR>"
            ' This branch ends with the stack trace. It leaves out the closing <BR> and the "No
            ' changes" line that the general branch adds.
            _strException = _strException & "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            ' Any other exception, for instance a bad strTableName or a failure outside SqlClient,
            ' gives a message with no number prefix.
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            ' Fill closes a connection it opened itself, even when it fails, so this Close
            ' normally does not run.
            If sqlCon.State <> ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        ' The DataSet is returned even when Fill failed. An empty result and a failure look alike
        ' except through GetException.
        Return ds
    End Function

    ''' <summary>
    ''' This works like Get271EB but calls prc_Select_271_EB01 with the same user and type
    ''' parameters. How the two result sets differ is decided inside the procedures.
    ''' </summary>
    Public Function Get271EB01(ByVal strTableName As String, ByVal strUName As String, ByVal strType As String) As DataSet
        ds = New DataSet()
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "prc_Select_271_EB01"
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.Parameters.Add("@VC_User_ID", SqlDbType.VarChar).Value = strUName
        sqlCmd.Parameters.Add("@Type", SqlDbType.VarChar).Value = strType
        sqlCmd.Connection = sqlCon
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = Convert.ToString(ex.Number)
            _strException = _strException & "|" & "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            If sqlCon.State <> ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        Return ds
    End Function

    Public Function Get271LS(ByVal strTableName As String, ByVal strUName As String) As DataSet
        ds = New DataSet()
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "prc_Select_271_LS"
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.Parameters.Add("@VC_User_ID", SqlDbType.VarChar).Value = strUName
        sqlCmd.Connection = sqlCon
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = Convert.ToString(ex.Number)
            _strException = _strException & "|" & "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            If sqlCon.State <> ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' This calls prc_Select_271_Sub_REF with the user as its only parameter. Fill names the result
    ''' table strTableName.
    ''' </summary>
    Public Function Get271subREF(ByVal strTableName As String, ByVal strUName As String) As DataSet
        ds = New DataSet()
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "prc_Select_271_Sub_REF"
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.Parameters.Add("@VC_User_ID", SqlDbType.VarChar).Value = strUName
        sqlCmd.Connection = sqlCon
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = Convert.ToString(ex.Number)
            _strException = _strException & "|" & "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            If sqlCon.State <> ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' This works like Get271subREF but goes through prc_Select_271_Dept_REF.
    ''' </summary>
    Public Function Get271DeptREF(ByVal strTableName As String, ByVal strUName As String) As DataSet
        ds = New DataSet()
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "prc_Select_271_Dept_REF"
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.Parameters.Add("@VC_User_ID", SqlDbType.VarChar).Value = strUName
        sqlCmd.Connection = sqlCon
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = Convert.ToString(ex.Number)
            _strException = _strException & "|" & "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            If sqlCon.State <> ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' This builds plain SQL text rather than calling a procedure. intPID is an Integer, so the
    ''' concatenation yields only digits and a sign: 42 gives WHERE N_Patient_IDF=42.
    ''' </summary>
    Public Function GetPatient271(ByVal strTableName As String, ByVal intPID As Integer) As DataSet
        ds = New DataSet()
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand()
        ' This returns at most one row, the highest N_ID for the patient. A patient with no rows
        ' gives an empty table.
        sqlCmd.CommandText = "SELECT TOP 1 N_ID FROM tbl_271 WHERE N_Patient_IDF=" & intPID & " ORDER BY N_ID DESC"
        sqlCmd.Connection = sqlCon
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            ' A patient with no rows yields an empty table, not an error. Callers reading N_ID
            ' from the first row should check Rows.Count first.
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = Convert.ToString(ex.Number)
            _strException = _strException & "|" & "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            If sqlCon.State <> ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' This is a text query again: for intID 7 the command is select * from tbl_271 Where N_ID=7,
    ''' and the trailing &amp; "" adds nothing.
    ''' </summary>
    Public Function Get271(ByVal strTableName As String, ByVal intID As Integer) As DataSet
        ds = New DataSet()
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand()
        ' This returns the single row with this N_ID, or an empty table if there is none.
        sqlCmd.CommandText = "select * from tbl_271 Where N_ID=" & intID & ""
        sqlCmd.Connection = sqlCon
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = Convert.ToString(ex.Number)
            _strException = _strException & "|" & "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            If sqlCon.State <> ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        Return ds
    End Function

    Public Function GetAAACode(ByVal strTableName As String, ByVal strSID As String) As DataSet
        ds = New DataSet()
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "select * from tbl_AAA_CODE where N_AAA_CODE=@N_AAA_CODE"
        sqlCmd.Parameters.Add("@N_AAA_CODE", SqlDbType.VarChar).Value = strSID
        sqlCmd.Connection = sqlCon
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = Convert.ToString(ex.Number)
            _strException = _strException & "|" & "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            If sqlCon.State <> ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        Return ds
    End Function

    Public Function GetInsuranceType(ByVal strTableName As String, ByVal strSID As String) As DataSet
        ds = New DataSet()
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "SELECT * FROM tbl_Insurance_Type_Code WHERE VC_Ins_Code=@VC_Ins_Code"
        ' A Nothing code becomes "", so the query still runs and matches only rows with an empty
        ' code.
        sqlCmd.Parameters.Add("@VC_Ins_Code", SqlDbType.VarChar).Value = If(strSID, String.Empty)
        sqlCmd.Connection = sqlCon
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = Convert.ToString(ex.Number)
            _strException = _strException & "|" & "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            If sqlCon.State <> ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        Return ds
    End Function

    Public Function GetServiceType(ByVal strTableName As String, ByVal strSID As String) As DataSet
        ds = New DataSet()
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "SELECT * FROM tbl_Service_Master WHERE VC_Service_Code=@VC_Service_Code"
        ' As above, a Nothing service code becomes "" and matches only an empty code.
        sqlCmd.Parameters.Add("@VC_Service_Code", SqlDbType.VarChar).Value = If(strSID, String.Empty)
        sqlCmd.Connection = sqlCon
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = Convert.ToString(ex.Number)
            _strException = _strException & "|" & "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            If sqlCon.State <> ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Paging and sorting happen in the procedure. intRowCount, intPage and sortcommand pass
    ''' through unchanged.
    ''' </summary>
    Public Function GetInsuranceList(ByVal ClientID As Integer, ByVal strTableName As String, ByVal Need As String, ByVal Type As String, ByVal intRowCount As Integer, ByVal intPage As Integer, ByVal strAND As String, ByVal sortcommand As String) As DataSet
        ds = New DataSet()
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "prc_S_tbl_Insurance_List"
        sqlCmd.Connection = sqlCon
        sqlCmd.CommandType = CommandType.StoredProcedure
        ' @N_Client_ID is the only client filter among the list readers; GetHospitalList has none.
        sqlCmd.Parameters.Add("@N_Client_ID", SqlDbType.Int).Value = ClientID
        ' Need and Type pass through unchanged. A Nothing value leaves its parameter without a
        ' value.
        sqlCmd.Parameters.Add("@need", SqlDbType.VarChar).Value = Need
        sqlCmd.Parameters.Add("@type", SqlDbType.VarChar).Value = Type
        sqlCmd.Parameters.Add("@N_RecCount", SqlDbType.Int).Value = intRowCount
        sqlCmd.Parameters.Add("@N_PageNo", SqlDbType.Int).Value = intPage
        ' VB treats Nothing as equal to "", so both an empty and a Nothing strAND leave @Where out
        ' entirely.
        If strAND <> "" Then
            ' strAND goes to @Where as text for the procedure to apply. When strAND is empty the
            ' parameter is absent, so the procedure needs a default for @Where for unfiltered
            ' calls to work.
            sqlCmd.Parameters.Add("@Where", SqlDbType.VarChar).Value = strAND
        End If
        ' @Orderby is added on every call. A Nothing sortcommand leaves it without a value, while
        ' an empty string goes out as ''.
        sqlCmd.Parameters.Add("@Orderby", SqlDbType.VarChar)
        sqlCmd.Parameters("@Orderby").Value = sortcommand
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = Convert.ToString(ex.Number)
            _strException = _strException & "|" & "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            If sqlCon.State <> ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' This method stages nothing itself. It reads the hospital values from the shared insurance
    ''' fields, writes them through prc_I_tbl_Hospital_Master and stores the returned key in INSID.
    ''' </summary>
    Public Sub InsertHospital()
        Dim objTrans As SqlTransaction = Nothing
        Try
            sqlCon = New SqlConnection(strConnectionString)
            sqlCmd = New SqlCommand("prc_I_tbl_Hospital_Master", sqlCon)
            sqlCmd.CommandType = CommandType.StoredProcedure
            sqlJobparam = sqlCmd.Parameters.Add("@Return", SqlDbType.Int)
            sqlJobparam.Direction = ParameterDirection.Output
            ' Hospitals reuse the insurance fields. p_VC_Company_Name is the hospital name, and
            ' the address, city, state, zip, PO box, country, phone and fax setters fill the
            ' hospital's details.
            sqlCmd.Parameters.Add("@VC_Name", SqlDbType.VarChar).Value = _VC_Company_Name
            ' The hospital parameter names, such as @VC_Address_1 and @VC_City, follow the
            ' hospital procedure, not the @VC_Insurance_ names the insurance procedures use.
            sqlCmd.Parameters.Add("@VC_Address_1", SqlDbType.VarChar).Value = _VC_Insurance_Address1
            sqlCmd.Parameters.Add("@VC_Address_2", SqlDbType.VarChar).Value = _VC_Insurance_Address2
            sqlCmd.Parameters.Add("@VC_Country", SqlDbType.VarChar).Value = _VC_insurance_Country
            sqlCmd.Parameters.Add("@VC_PO_Box", SqlDbType.VarChar).Value = _VC_Insurance_PO_Box
            sqlCmd.Parameters.Add("@VC_Zip_Code", SqlDbType.VarChar).Value = _VC_Insurance_Zip_Code
            sqlCmd.Parameters.Add("@VC_State", SqlDbType.VarChar).Value = _VC_Insurance_State
            sqlCmd.Parameters.Add("@VC_City", SqlDbType.VarChar).Value = _VC_Insurance_City
            sqlCmd.Parameters.Add("@VC_Phone1", SqlDbType.VarChar).Value = _VC_Insurance_Phone
            ' Only one phone number is kept. The phone types and the second and third phones are
            ' always sent as empty strings.
            sqlCmd.Parameters.Add("@VC_Phone_Type1", SqlDbType.VarChar).Value = ""
            sqlCmd.Parameters.Add("@VC_Phone2", SqlDbType.VarChar).Value = ""
            sqlCmd.Parameters.Add("@VC_Phone_Type2", SqlDbType.VarChar).Value = ""
            sqlCmd.Parameters.Add("@VC_Phone3", SqlDbType.VarChar).Value = ""
            sqlCmd.Parameters.Add("@VC_Phone_Type3", SqlDbType.VarChar).Value = ""
            ' The hospital NPI comes from p_VC_Insurance_Service_Code.
            sqlCmd.Parameters.Add("@VC_NPI", SqlDbType.VarChar).Value = _VC_Insurance_Service_Code
            sqlCmd.Parameters.Add("@VC_Fax", SqlDbType.VarChar).Value = _VC_Insurance_Fax
            sqlCon.Open()
            objTrans = sqlCon.BeginTransaction()
            sqlCmd.Transaction = objTrans
            sqlCmd.ExecuteNonQuery()
            ' Insert271 and InsertInsurance write this same INSID field, so read it before the
            ' next insert on this instance.
            INSID = CInt(sqlCmd.Parameters("@Return").Value)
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
    Public Sub UpdateHospital()
        Dim objTrans As SqlTransaction = Nothing
        Try
            sqlCon = New SqlConnection(strConnectionString)
            sqlCmd = New SqlCommand("prc_U_tbl_Hospital_Master", sqlCon)
            sqlCmd.CommandType = CommandType.StoredProcedure
            ' The hospital ID to update comes from p_N_insurance_ID.
            sqlCmd.Parameters.Add("@N_HS_ID", SqlDbType.Int).Value = _N_insurance_ID
            sqlCmd.Parameters.Add("@VC_Name", SqlDbType.VarChar).Value = _VC_Company_Name
            sqlCmd.Parameters.Add("@VC_Address_1", SqlDbType.VarChar).Value = _VC_Insurance_Address1
            sqlCmd.Parameters.Add("@VC_Address_2", SqlDbType.VarChar).Value = _VC_Insurance_Address2
            sqlCmd.Parameters.Add("@VC_Country", SqlDbType.VarChar).Value = _VC_insurance_Country
            sqlCmd.Parameters.Add("@VC_PO_Box", SqlDbType.VarChar).Value = _VC_Insurance_PO_Box
            sqlCmd.Parameters.Add("@VC_Zip_Code", SqlDbType.VarChar).Value = _VC_Insurance_Zip_Code
            sqlCmd.Parameters.Add("@VC_State", SqlDbType.VarChar).Value = _VC_Insurance_State
            sqlCmd.Parameters.Add("@VC_City", SqlDbType.VarChar).Value = _VC_Insurance_City
            sqlCmd.Parameters.Add("@VC_Phone1", SqlDbType.VarChar).Value = _VC_Insurance_Phone
            sqlCmd.Parameters.Add("@VC_Phone_Type1", SqlDbType.VarChar).Value = ""
            sqlCmd.Parameters.Add("@VC_Phone2", SqlDbType.VarChar).Value = ""
            sqlCmd.Parameters.Add("@VC_Phone_Type2", SqlDbType.VarChar).Value = ""
            sqlCmd.Parameters.Add("@VC_Phone3", SqlDbType.VarChar).Value = ""
            sqlCmd.Parameters.Add("@VC_Phone_Type3", SqlDbType.VarChar).Value = ""
            sqlCmd.Parameters.Add("@VC_NPI", SqlDbType.VarChar).Value = _VC_Insurance_Service_Code
            sqlCmd.Parameters.Add("@VC_Fax", SqlDbType.VarChar).Value = _VC_Insurance_Fax
            sqlCon.Open()
            objTrans = sqlCon.BeginTransaction()
            sqlCmd.Transaction = objTrans
            sqlCmd.ExecuteNonQuery()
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
    ''' This returns every hospital not flagged deleted, ordered by name, with no client filter and
    ''' no paging.
    ''' </summary>
    Public Function GetHospitalList(ByVal strTableName As String) As DataSet
        ds = New DataSet()
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand()
        ' Rows with B_Is_Deleted set are left out. Every row gets an extra bit column, inv_bool,
        ' that is always 0.
        sqlCmd.CommandText = "SELECT *,cast(0 as bit) as inv_bool FROM tbl_Hospital_Master WHERE B_Is_Deleted=0 Order by VC_Name ASC"
        sqlCmd.Connection = sqlCon
        sqlCmd.CommandType = CommandType.Text
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = Convert.ToString(ex.Number)
            _strException = _strException & "|" & "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            If sqlCon.State <> ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' This sends only the key from p_N_insurance_ID. What happens to the row is decided in
    ''' prc_D_tbl_Hospital_Master.
    ''' </summary>
    Public Sub DeleteHospital()
        Dim objTrans As SqlTransaction = Nothing
        Try
            sqlCon = New SqlConnection(strConnectionString)
            sqlCmd = New SqlCommand("prc_D_tbl_Hospital_Master", sqlCon)
            sqlCmd.CommandType = CommandType.StoredProcedure
            ' The hospital ID to delete comes from p_N_insurance_ID.
            sqlCmd.Parameters.Add("N_HS_ID", SqlDbType.Int).Value = _N_insurance_ID
            sqlCon.Open()
            objTrans = sqlCon.BeginTransaction()
            sqlCmd.Transaction = objTrans
            sqlCmd.ExecuteNonQuery()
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

    Public Function GetHospitalData(ByVal strTableName As String, ByVal intINID As Integer) As DataSet
        ds = New DataSet()
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "prc_S_tbl_Hospital_Master"
        sqlCmd.Connection = sqlCon
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.Parameters.Add("@N_HS_ID", SqlDbType.Int).Value = intINID
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = Convert.ToString(ex.Number)
            _strException = _strException & "|" & "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            If sqlCon.State <> ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        Return ds
    End Function

    Public Sub InsertInsurance()
        Dim objTrc As SqlTransaction = Nothing
        Try
            sqlCon = New SqlConnection(strConnectionString)
            sqlCmd = New SqlCommand("prc_I_tbl_Insurance", sqlCon)
            sqlCmd.CommandType = CommandType.StoredProcedure
            sqlJobparam = sqlCmd.Parameters.Add("@Return", SqlDbType.Int)
            sqlJobparam.Direction = ParameterDirection.Output
            ' A string property that was never set is Nothing, which leaves its parameter without
            ' a value. The procedure then uses its default for that parameter or fails.
            sqlCmd.Parameters.Add("@VC_Insurance_Company_Name", SqlDbType.VarChar).Value = _VC_Company_Name
            ' SqlClient binds stored-procedure parameters by name, so the order of these Add calls
            ' does not matter, but each name must match the procedure exactly.
            sqlCmd.Parameters.Add("@VC_Insurance_Address1", SqlDbType.VarChar).Value = _VC_Insurance_Address1
            sqlCmd.Parameters.Add("@VC_Insurance_Address2", SqlDbType.VarChar).Value = _VC_Insurance_Address2
            sqlCmd.Parameters.Add("@VC_Insurance_City", SqlDbType.VarChar).Value = _VC_Insurance_City
            sqlCmd.Parameters.Add("@VC_Insurance_State", SqlDbType.VarChar).Value = _VC_Insurance_State
            sqlCmd.Parameters.Add("@VC_Insurance_Zip_Code", SqlDbType.VarChar).Value = _VC_Insurance_Zip_Code
            sqlCmd.Parameters.Add("@VC_Insurance_PO_Box", SqlDbType.VarChar).Value = _VC_Insurance_PO_Box
            sqlCmd.Parameters.Add("@VC_insurance_Country", SqlDbType.VarChar).Value = _VC_insurance_Country
            sqlCmd.Parameters.Add("@VC_Insurance_Phone", SqlDbType.VarChar).Value = _VC_Insurance_Phone
            sqlCmd.Parameters.Add("@VC_Insurance_Fax", SqlDbType.VarChar).Value = _VC_Insurance_Fax
            sqlCmd.Parameters.Add("@VC_Insurance_Email_ID", SqlDbType.VarChar).Value = _VC_Insurance_Email_ID
            sqlCmd.Parameters.Add("@VC_Insurance_Service_Code", SqlDbType.VarChar).Value = _VC_Insurance_Service_Code
            sqlCmd.Parameters.Add("@VC_Insurance_RSS_Link", SqlDbType.VarChar).Value = _VC_Insurance_RSS_Link
            sqlCmd.Parameters.Add("@VC_insurance_Payer_Id", SqlDbType.VarChar).Value = _VC_insurance_Payer_Id
            sqlCmd.Parameters.Add("@VC_Claim_Filling_Indicator", SqlDbType.VarChar).Value = _VC_Claim_Filling_Indicator

            ' Zero means "no third party" and is sent as NULL, so a third-party ID of 0 can never
            ' be stored.
            If _N_Insurance_Third_party_ID <> 0 Then
                ' For example, 15 goes out as 15 and -1 goes out as -1. Only exactly 0 is mapped
                ' to NULL in the Else branch.
                sqlCmd.Parameters.Add("@N_Insurance_Third_party_ID", SqlDbType.Int).Value = _N_Insurance_Third_party_ID
            Else
                sqlCmd.Parameters.Add("@N_Insurance_Third_party_ID", SqlDbType.Int).Value = DBNull.Value
            End If
            sqlCmd.Parameters.Add("@VC_Insurance_Alias_Name", SqlDbType.VarChar).Value = _VC_Insurance_Alias_Name
            sqlCmd.Parameters.Add("@VC_Insurance_Memo", SqlDbType.VarChar).Value = _VC_Insurance_Memo
            sqlCmd.Parameters.Add("@VC_Insurance_CreatedBy_IDF", SqlDbType.VarChar).Value = _VC_Insurance_CreatedBy_IDF
            ' A Date field that was never set equals Nothing, which for a VB Date is 1 January
            ' 0001. That is below the SmallDateTime floor of 1 January 1900, so an unset creation
            ' date is sent as DBNull instead.
            If _SDT_Insurance_Created_ON <> Nothing Then
                ' SmallDateTime keeps a set date only to the minute, so 14:05:40 is stored as a
                ' whole minute. Dates before 1 January 1900 or after 6 June 2079 make the insert
                ' fail and roll back.
                sqlCmd.Parameters.Add("@SDT_Insurance_Created_ON", SqlDbType.SmallDateTime).Value = _SDT_Insurance_Created_ON
            Else
                sqlCmd.Parameters.Add("@SDT_Insurance_Created_ON", SqlDbType.SmallDateTime).Value = DBNull.Value
            End If
            sqlCmd.Parameters.Add("@VC_Insurance_ModifiedBy_IDF", SqlDbType.VarChar).Value = _VC_Insurance_ModifiedBy_IDF
            ' The modified date follows the same rule. An unset value goes as DBNull, never as
            ' year 0001.
            If _SDT_Insurance_Modified_ON <> Nothing Then
                sqlCmd.Parameters.Add("@SDT_Insurance_Modified_ON", SqlDbType.SmallDateTime).Value = _SDT_Insurance_Modified_ON
            Else
                sqlCmd.Parameters.Add("@SDT_Insurance_Modified_ON", SqlDbType.SmallDateTime).Value = DBNull.Value
            End If
            sqlCmd.Parameters.Add("@VC_Insurance_Company_Code", SqlDbType.VarChar).Value = _VC_Insurance_Company_Code
            sqlCmd.Parameters.Add("@B_Is_Bill_Electronic", SqlDbType.Bit).Value = _B_Is_Bill_Electronic
            sqlCmd.Parameters.Add("@B_Is_Claim_Bill_Electronic", SqlDbType.Bit).Value = _B_Is_Claim_Bill_Electronic
            sqlCmd.Parameters.Add("@xmlSchemaLocations", SqlDbType.VarChar).Value = _strXMLSchemaForLocation
            ' Integer map fields that were never set go as 0, not NULL, and the boolean flags go
            ' as False.
            sqlCmd.Parameters.Add("@xmlMapLocations", SqlDbType.Int).Value = _nXMLMapLocation
            ' Documents go out as SqlDbType.Text while schemas go out as VarChar. A Nothing
            ' document leaves its parameter unsent, like any other unset string.
            sqlCmd.Parameters.Add("@xmlDocLocations", SqlDbType.Text).Value = _strXMLDocLocation

            sqlCmd.Parameters.Add("@xmlSchemaEDIs", SqlDbType.VarChar).Value = _strXMLSchemaForEDI
            sqlCmd.Parameters.Add("@xmlMapEDIs", SqlDbType.Int).Value = _nXMLMapEDI
            sqlCmd.Parameters.Add("@xmlDocEDIs", SqlDbType.Text).Value = _strXMLDocEDI

            sqlCmd.Parameters.Add("@xmlSchemaROs", SqlDbType.VarChar).Value = _strXMLSchemaForRO
            sqlCmd.Parameters.Add("@xmlMapROs", SqlDbType.Int).Value = _nXMLMapRO
            sqlCmd.Parameters.Add("@xmlDocROs", SqlDbType.Text).Value = _strXMLDocRO

            sqlCmd.Parameters.Add("@xmlSchemaSTCs", SqlDbType.VarChar).Value = _strXMLSchemaForSTC
            sqlCmd.Parameters.Add("@xmlMapSTCs", SqlDbType.Int).Value = _nXMLMapSTC
            sqlCmd.Parameters.Add("@xmlDocSTCs", SqlDbType.Text).Value = _strXMLDocSTC

            sqlCmd.Parameters.Add("@xmlSchemaAttachs", SqlDbType.VarChar).Value = _strXMLSchemaForDOC
            sqlCmd.Parameters.Add("@xmlMapAttachs", SqlDbType.Int).Value = _nXMLMapDOC
            sqlCmd.Parameters.Add("@xmlDocAttachs", SqlDbType.Text).Value = _strXMLDocDOC
            sqlCmd.Parameters.Add("@xmlSchemaConts", SqlDbType.VarChar).Value = _strXMLSchemaForCONT
            sqlCmd.Parameters.Add("@xmlMapConts", SqlDbType.Int).Value = _nXMLMapCONT
            sqlCmd.Parameters.Add("@xmlDocConts", SqlDbType.Text).Value = _strXMLDocCONT
            sqlCon.Open()
            objTrc = sqlCon.BeginTransaction()
            sqlCmd.Transaction = objTrc
            sqlCmd.ExecuteNonQuery()
            INSID = CInt(sqlCmd.Parameters("@Return").Value)
            objTrc.Commit()
        Catch ex As Exception
            If objTrc IsNot Nothing Then objTrc.Rollback()
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.Source & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            sqlCon.Close()
        End Try
    End Sub

    ''' <summary>
    ''' This sends only the key from p_N_insurance_ID to prc_D_tbl_Insurance. Whether the row is
    ''' removed or flagged is decided in the procedure.
    ''' </summary>
    Public Sub DeleteInsurance()
        Dim objTrans As SqlTransaction = Nothing
        Try
            sqlCon = New SqlConnection(strConnectionString)
            sqlCmd = New SqlCommand("prc_D_tbl_Insurance", sqlCon)
            sqlCmd.CommandType = CommandType.StoredProcedure
            ' The insurance to delete comes from p_N_insurance_ID.
            sqlCmd.Parameters.Add("N_insurance_ID", SqlDbType.Int).Value = _N_insurance_ID
            sqlCon.Open()
            objTrans = sqlCon.BeginTransaction()
            sqlCmd.Transaction = objTrans
            sqlCmd.ExecuteNonQuery()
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
    ''' This resends the full staged record for the insurance chosen by p_N_insurance_ID. Fields the
    ''' caller did not set go out as 0, False, DBNull or without a value, and the procedure decides
    ''' what that does to the stored row.
    ''' </summary>
    Public Sub UpdateInsurance()
        Dim objTrans As SqlTransaction = Nothing
        Try
            sqlCon = New SqlConnection(strConnectionString)
            sqlCmd = New SqlCommand("prc_U_tbl_Insurance", sqlCon)
            sqlCmd.CommandType = CommandType.StoredProcedure
            ' The update sends no creation user or creation date and reads no @Return, so INSID
            ' keeps whatever value it held.
            sqlCmd.Parameters.Add("N_insurance_ID", SqlDbType.Int).Value = _N_insurance_ID
            sqlCmd.Parameters.Add("VC_Insurance_Company_Name", SqlDbType.VarChar).Value = _VC_Company_Name
            sqlCmd.Parameters.Add("@VC_Insurance_Address1", SqlDbType.VarChar).Value = _VC_Insurance_Address1
            sqlCmd.Parameters.Add("@VC_Insurance_Address2", SqlDbType.VarChar).Value = _VC_Insurance_Address2
            sqlCmd.Parameters.Add("@VC_Insurance_City", SqlDbType.VarChar).Value = _VC_Insurance_City
            sqlCmd.Parameters.Add("@VC_Insurance_State", SqlDbType.VarChar).Value = _VC_Insurance_State
            sqlCmd.Parameters.Add("@VC_Insurance_Zip_Code", SqlDbType.VarChar).Value = _VC_Insurance_Zip_Code
            sqlCmd.Parameters.Add("@VC_Insurance_PO_Box", SqlDbType.VarChar).Value = _VC_Insurance_PO_Box
            sqlCmd.Parameters.Add("@VC_insurance_Country", SqlDbType.VarChar).Value = _VC_insurance_Country
            sqlCmd.Parameters.Add("@VC_Insurance_Phone", SqlDbType.VarChar).Value = _VC_Insurance_Phone
            sqlCmd.Parameters.Add("@VC_Insurance_Fax", SqlDbType.VarChar).Value = _VC_Insurance_Fax
            sqlCmd.Parameters.Add("@VC_Insurance_Email_ID", SqlDbType.VarChar).Value = _VC_Insurance_Email_ID
            sqlCmd.Parameters.Add("@VC_Insurance_Service_Code", SqlDbType.VarChar).Value = _VC_Insurance_Service_Code
            sqlCmd.Parameters.Add("@VC_Insurance_RSS_Link", SqlDbType.VarChar).Value = _VC_Insurance_RSS_Link
            ' These two parameter names differ from the ones InsertInsurance sends
            ' (@VC_insurance_Payer_Id, @VC_Claim_Filling_Indicator). Each name must match its own
            ' procedure, so don't copy names between the insert and the update.
            sqlCmd.Parameters.Add("@_VC_insurance_Payer_Id", SqlDbType.VarChar).Value = _VC_insurance_Payer_Id
            sqlCmd.Parameters.Add("@VC_ClaimFillingIndicator", SqlDbType.VarChar).Value = _VC_Claim_Filling_Indicator

            ' As on insert, a third-party ID of 0 is sent as NULL.
            If _N_Insurance_Third_party_ID <> 0 Then
                sqlCmd.Parameters.Add("@N_Insurance_Third_party_ID", SqlDbType.Int).Value = _N_Insurance_Third_party_ID
            Else
                sqlCmd.Parameters.Add("@N_Insurance_Third_party_ID", SqlDbType.Int).Value = DBNull.Value
            End If
            sqlCmd.Parameters.Add("@VC_Insurance_Alias_Name", SqlDbType.VarChar).Value = _VC_Insurance_Alias_Name
            sqlCmd.Parameters.Add("@VC_Insurance_Memo", SqlDbType.VarChar).Value = _VC_Insurance_Memo
            sqlCmd.Parameters.Add("@VC_Insurance_ModifiedBy_IDF", SqlDbType.VarChar).Value = _VC_Insurance_ModifiedBy_IDF
            ' This uses the same rule as the insert: an unset modified date is sent as DBNull.
            If _SDT_Insurance_Modified_ON <> Nothing Then
                sqlCmd.Parameters.Add("@SDT_Insurance_Modified_ON", SqlDbType.SmallDateTime).Value = _SDT_Insurance_Modified_ON
            Else
                sqlCmd.Parameters.Add("@SDT_Insurance_Modified_ON", SqlDbType.SmallDateTime).Value = DBNull.Value
            End If
            sqlCmd.Parameters.Add("@VC_Insurance_Company_Code", SqlDbType.VarChar).Value = _VC_Insurance_Company_Code
            sqlCmd.Parameters.Add("@B_Is_Bill_Electronic", SqlDbType.Bit).Value = _B_Is_Bill_Electronic
            sqlCmd.Parameters.Add("@B_Is_Claim_Bill_Electronic", SqlDbType.Bit).Value = _B_Is_Claim_Bill_Electronic
            ' The six XML groups go out exactly as in InsertInsurance, under the same parameter
            ' names, so one procedure change affects both calls.
            sqlCmd.Parameters.Add("@xmlSchemaLocations", SqlDbType.VarChar).Value = _strXMLSchemaForLocation
            sqlCmd.Parameters.Add("@xmlMapLocations", SqlDbType.Int).Value = _nXMLMapLocation
            sqlCmd.Parameters.Add("@xmlDocLocations", SqlDbType.Text).Value = _strXMLDocLocation

            sqlCmd.Parameters.Add("@xmlSchemaEDIs", SqlDbType.VarChar).Value = _strXMLSchemaForEDI
            sqlCmd.Parameters.Add("@xmlMapEDIs", SqlDbType.Int).Value = _nXMLMapEDI
            sqlCmd.Parameters.Add("@xmlDocEDIs", SqlDbType.Text).Value = _strXMLDocEDI

            sqlCmd.Parameters.Add("@xmlSchemaROs", SqlDbType.VarChar).Value = _strXMLSchemaForRO
            sqlCmd.Parameters.Add("@xmlMapROs", SqlDbType.Int).Value = _nXMLMapRO
            sqlCmd.Parameters.Add("@xmlDocROs", SqlDbType.Text).Value = _strXMLDocRO

            sqlCmd.Parameters.Add("@xmlSchemaSTCs", SqlDbType.VarChar).Value = _strXMLSchemaForSTC
            sqlCmd.Parameters.Add("@xmlMapSTCs", SqlDbType.Int).Value = _nXMLMapSTC
            sqlCmd.Parameters.Add("@xmlDocSTCs", SqlDbType.Text).Value = _strXMLDocSTC

            sqlCmd.Parameters.Add("@xmlSchemaAttachs", SqlDbType.VarChar).Value = _strXMLSchemaForDOC
            sqlCmd.Parameters.Add("@xmlMapAttachs", SqlDbType.Int).Value = _nXMLMapDOC
            sqlCmd.Parameters.Add("@xmlDocAttachs", SqlDbType.Text).Value = _strXMLDocDOC

            sqlCmd.Parameters.Add("@xmlSchemaConts", SqlDbType.VarChar).Value = _strXMLSchemaForCONT
            sqlCmd.Parameters.Add("@xmlMapConts", SqlDbType.Int).Value = _nXMLMapCONT
            sqlCmd.Parameters.Add("@xmlDocConts", SqlDbType.Text).Value = _strXMLDocCONT

            sqlCon.Open()
            objTrans = sqlCon.BeginTransaction()
            sqlCmd.Transaction = objTrans
            sqlCmd.ExecuteNonQuery()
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
    ''' For example, intIND 12 produces where N_Insurance_IDF=12 AND B_Insurance_Deleted=0, and an
    ''' ID with no locations gives an empty table.
    ''' </summary>
    Public Function GetInsuranceLocationListInfo(ByVal strTableName As String, ByVal intIND As Integer) As DataSet
        ds = New DataSet()
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand()
        ' This returns only this insurance's locations that are not flagged B_Insurance_Deleted,
        ' sorted by the first address line.
        sqlCmd.CommandText = "select * from tbl_Insurance_Locations where N_Insurance_IDF=" & intIND & " AND B_Insurance_Deleted=0 order by VC_Insurance_Address1 asc"
        sqlCmd.Connection = sqlCon
        sqlCmd.CommandType = CommandType.Text
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = Convert.ToString(ex.Number)
            _strException = _strException & "|" & "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            If sqlCon.State <> ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Type selects which child set the procedure returns for the insurance intINID.
    ''' </summary>
    Public Function GetInsuranceChild(ByVal strTableName As String, ByVal Type As String, ByVal intINID As Integer) As DataSet
        ds = New DataSet()
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand()
        sqlCmd.CommandText = "prc_S_tbl_Insurance_Childs"
        sqlCmd.Connection = sqlCon
        sqlCmd.CommandType = CommandType.StoredProcedure
        ' The Type string passes through unchanged. A Nothing value leaves @type without a value,
        ' and the procedure's handling of that decides the result.
        sqlCmd.Parameters.Add("@type", SqlDbType.VarChar).Value = Type
        sqlCmd.Parameters.Add("@N_Insurance_IDF", SqlDbType.Int).Value = intINID
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)
        Catch ex As SqlException
            _strException = Convert.ToString(ex.Number)
            _strException = _strException & "|" & "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            If sqlCon.State <> ConnectionState.Closed Then
                sqlCon.Close()
            End If
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' This returns the last recorded failure message, or Nothing if there has been none. Write
    ''' failures read "Error: ...&lt;BR&gt;Error reported by: &lt;source&gt;&lt;BR&gt;No changes has
    ''' been made in the database". Read failures from a SqlException start with "&lt;number&gt;|"
    ''' and end with the stack trace.
    ''' </summary>
    Public Function GetException() As String
        ' In VB a string compared with Nothing is compared as "", so an empty message also returns
        ' Nothing.
        If _strException <> Nothing Then
            Return _strException
        End If
        ' Returning Nothing rather than an empty string lets callers test the result with Is
        ' Nothing.
        Return Nothing
    End Function

End Class
