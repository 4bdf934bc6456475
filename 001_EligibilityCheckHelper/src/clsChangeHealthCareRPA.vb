Imports System.ServiceModel
Imports System.Xml
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading.Tasks
Imports EligibilityCheckHelper.EmdeonRPA

''' <summary>
''' Execute wraps a 270 request in a SOAP 1.2 envelope from GetSoapXml and posts it with a request
''' from CreateWebRequest. It then reduces the reply to a ReturnStatus holding the 271 payload, a
''' success flag and an error text.
''' </summary>
Public Class clsChangeHealthCareRPA
    Implements CORETransactions
    ''' <summary>
    ''' This one field is reused by every Execute call on the instance, so concurrent calls on one
    ''' object write to the same result.
    ''' </summary>
    Private ReturnStatus As ReturnStatus
    ''' <summary>
    ''' Returns Status True only when the reply's first ErrorCode element is exactly "Success".
    ''' Exceptions other than WebException, such as a reply that is not XML or has no ErrorCode
    ''' element, pass to the caller.
    ''' </summary>
    Public Function Execute(ByVal str270 As String) As ReturnStatus
        Dim soapResult As String = ""
        Dim strError As String = ""
        Dim soapRequestXml As String = ""
        Try
            Dim request As HttpWebRequest = CreateWebRequest()

            Dim soapEnvelopeXml As XmlDocument = New XmlDocument()

            ' Ampersands are turned into "^" before escaping, so Escape only adds entities for the
            ' other markup characters. For example, "A&B<C" becomes "A^B&lt;C". Reversing the two
            ' steps would turn the entities' own "&" into "^".
            str270 = System.Security.SecurityElement.Escape(str270.Replace("&", "^"))
            soapRequestXml = GetSoapXml(str270)
            ' Parsing the built text here means malformed markup throws an XmlException before
            ' anything is sent, since no connection is opened until GetRequestStream.
            soapEnvelopeXml.LoadXml(soapRequestXml)

            Using requestStream As Stream = request.GetRequestStream()
                soapEnvelopeXml.Save(requestStream)
            End Using
            Using WebResponse As WebResponse = request.GetResponse()
                Using rd As StreamReader = New StreamReader(WebResponse.GetResponseStream())
                    soapResult = rd.ReadToEnd()
                End Using
            End Using
            Dim xDoc As XmlDocument = New XmlDocument
            ' With no resolver, no external DTDs or entities are fetched while the reply is
            ' parsed.
            xDoc.XmlResolver = Nothing

            xDoc.LoadXml(soapResult)
            Dim xNodes As XmlNodeList = xDoc.GetElementsByTagName("ErrorCode")

            ' Reads the markup of the first ErrorCode element only. Anything other than exactly
            ' "Success", case included, is treated as an error and copied into Error.
            strError = xNodes(0).InnerXml

            If strError = "Success" Then
                Dim xNodes1 = xDoc.GetElementsByTagName("Payload")
                ' InnerXml keeps the payload's XML escaping, so any characters escaped in the
                ' reply stay as entities in str271.
                ReturnStatus.str271 = xNodes1(0).InnerXml.ToString
                ReturnStatus.Status = True
                ReturnStatus.Error = ""
            Else
                ReturnStatus.str271 = ""
                ReturnStatus.Status = False
                ReturnStatus.Error = strError
            End If
            Return ReturnStatus
        Catch ex As WebException
            Dim WebResponse As WebResponse = ex.Response
            Dim soapStr As String = ""
            If WebResponse Is Nothing Then
                soapStr = ex.Message
            Else
                Using responseStream As Stream = WebResponse.GetResponseStream()
                    Dim rd = New StreamReader(responseStream)
                    soapStr = rd.ReadToEnd()
                End Using
            End If
            ReturnStatus.str271 = ""
            ReturnStatus.Status = False
            ReturnStatus.Error = soapStr
            Return ReturnStatus
        End Try
    End Function
    ''' <summary>
    ''' Builds the request envelope as text: WS-Security username and password from app settings,
    ''' fixed CORE envelope fields, a new PayloadID, the current time, and the already escaped 270
    ''' text as Payload.
    ''' </summary>
    Private Function GetSoapXml(ByVal str270 As String) As String
        Dim sb As StringBuilder = New StringBuilder()
        sb.Append("<soapenv:Envelope xmlns:soapenv='http://www.w3.org/2003/05/soap-envelope'>")
        sb.Append(" <soapenv:Header>")
        sb.Append(" <wsse:Security xmlns:wsse='http://docs.oasis-open.org/wss/2004/01/oasis-200401-wss-wssecurity-secext-1.0.xsd' soapenv:mustUnderstand='false'>")
        sb.Append(" <wsse:UsernameToken>")
        ' CoreUserId and CorePassword are inserted as is, and the result is parsed again later in
        ' Execute.
        sb.Append(" <wsse:Username>" & ConfigurationManager.AppSettings("CoreUserId") & "</wsse:Username>")
        sb.Append(" <wsse:Password>" & ConfigurationManager.AppSettings("CorePassword") & "</wsse:Password>")
        sb.Append(" </wsse:UsernameToken>")
        sb.Append(" </wsse:Security>")
        sb.Append(" </soapenv:Header>")
        sb.Append(" <soapenv:Body>")
        sb.Append(" <ns1:COREEnvelopeRealTimeRequest xmlns:ns1='http://www.caqh.org/SOAP/WSDL/CORERule2.2.0.xsd'>")
        sb.Append(" <PayloadType>X12_270_Request_005010X279A1</PayloadType>")
        sb.Append(" <ProcessingMode>RealTime</ProcessingMode>")
        ' A new GUID per call gives every request its own PayloadID.
        sb.Append(" <PayloadID>" & Guid.NewGuid().ToString() & "</PayloadID>")
        ' The invariant culture keeps the format stable whatever the server's locale. For example,
        ' 15:05 renders as "3:05:00 PM" after the M/d/yyyy date.
        sb.Append(" <TimeStamp>" & DateTime.Now.ToString("M/d/yyyy h:mm:ss tt", System.Globalization.CultureInfo.InvariantCulture) & "</TimeStamp>")
        sb.Append(" <SenderID>HospitalA</SenderID>")
        sb.Append(" <ReceiverID>PayerB</ReceiverID>")
        sb.Append(" <CORERuleVersion>2.2.0</CORERuleVersion>")
        ' The payload is placed between the tags without further escaping, which is why Execute
        ' escapes it beforehand.
        sb.Append(Convert.ToString(" <Payload>") & str270 + "</Payload>")
        sb.Append(" </ns1:COREEnvelopeRealTimeRequest>")
        sb.Append(" </soapenv:Body>")
        sb.Append(" </soapenv:Envelope>")

        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Builds a fixed envelope from literal header values and a literal X12 payload. Unlike
    ''' GetSoapXml, it takes no input, reads no settings and produces the same text on every call.
    ''' </summary>
    Private Function GetSoapXml_01() As String
        Dim sb As StringBuilder = New StringBuilder()
        sb.Append("<soapenv:Envelope xmlns:soapenv='http://www.w3.org/2003/05/soap-envelope'>")
        sb.Append(" <soapenv:Header>")
        sb.Append(" <wsse:Security xmlns:wsse='http://docs.oasis-open.org/wss/2004/01/oasis-200401-wss-wssecurity-secext-1.0.xsd' soapenv:mustUnderstand='false'>")
        sb.Append(" <wsse:UsernameToken>")
        sb.Append(" <wsse:Username>YOURUSERID</wsse:Username>")
        sb.Append(" <wsse:Password>YOURPASSWD</wsse:Password>")
        sb.Append(" </wsse:UsernameToken>")
        sb.Append(" </wsse:Security>")
        sb.Append(" </soapenv:Header>")
        sb.Append(" <soapenv:Body>")
        sb.Append(" <ns1:COREEnvelopeRealTimeRequest xmlns:ns1='http://www.caqh.org/SOAP/WSDL/CORERule2.2.0.xsd'>")
        sb.Append(" <PayloadType>X12_270_Request_005010X279A1</PayloadType>")
        sb.Append(" <ProcessingMode>RealTime</ProcessingMode>")
        sb.Append(" <PayloadID>f81d4fae-7dec-11d0-a765-00a0c91e6bf6</PayloadID>")
        sb.Append(" <TimeStamp>8/3/2017 7:05:09 PM</TimeStamp>")
        sb.Append(" <SenderID>HospitalA</SenderID>")
        sb.Append(" <ReceiverID>PayerB</ReceiverID>")
        sb.Append(" <CORERuleVersion>2.2.0</CORERuleVersion>")
        sb.Append(" <Payload>ISA*03*YOURUSERID*01*YOURPASSWD*ZZ*SENDERID       *ZZ*263086998      *170803*0205*^*00501*100000001*1*P*:~GS*HS*SENDERID*263086998*20170803*0205*730873497*X*005010X279A1~ST*270*0001*005010X279A1~BHT*0022*13*273032334POS*20091022*2030~HL*1**20*1~NM1*PR*2*Horizon NJ Health*****PI*HNJH~HL*2*1*21*1~NM1*1P*2*SAMPLE CLINIC, PC*****XX*1234567893~HL*3*2*22*0~NM1*IL*1******MI*12345678~DTP*472*RD8*20151201-20151201~EQ*30~SE*11*0001~GE*1*100000001~IEA*1*100000001~</Payload>")
        sb.Append(" </ns1:COREEnvelopeRealTimeRequest>")
        sb.Append(" </soapenv:Body>")
        sb.Append(" </soapenv:Envelope>")
        Return sb.ToString()

    End Function

    ''' <summary>
    ''' Posts to the CoreUrl app setting. The Content-Type application/soap+xml matches the SOAP 1.2
    ''' envelope namespace that GetSoapXml uses.
    ''' </summary>
    Private Function CreateWebRequest() As HttpWebRequest
        ' WebRequest.Create returns a WebRequest that is narrowed to HttpWebRequest here. A
        ' CoreUrl with a non-HTTP scheme produces another request type, and that conversion fails.
        Dim _webReq As HttpWebRequest = WebRequest.Create(ConfigurationManager.AppSettings("CoreUrl"))

        ' The single-string overload of Headers.Add splits "name:value" at the colon, so this adds
        ' a SOAPAction header with the value RealTimeTransaction.
        _webReq.Headers.Add("SOAPAction:RealTimeTransaction")
        _webReq.ContentType = "application/soap+xml; charset=utf-8"
        _webReq.Accept = "text/xml"
        _webReq.Method = "POST"
        Return _webReq
    End Function

    ''' <summary>
    ''' Forwards to RealTimeTransaction1, so this public overload and the interface method both give
    ''' the same result.
    ''' </summary>
    Public Overloads Function RealTimeTransaction(ByVal request As RealTimeTransaction) As RealTimeTransactionResponse
        Return RealTimeTransaction1(request)
    End Function

    Public Overloads Function RealTimeTransaction1(ByVal request As RealTimeTransaction) As RealTimeTransactionResponse
    End Function

    ''' <summary>
    ''' Implements CORETransactions.RealTimeTransaction privately by calling the same
    ''' RealTimeTransaction1 that the public overload uses.
    ''' </summary>
    Private Function CORETransactions_RealTimeTransaction(request As RealTimeTransaction) As RealTimeTransactionResponse Implements CORETransactions.RealTimeTransaction
        Return RealTimeTransaction1(request)
    End Function

    Public Overloads Function RealTimeTransactionAsync1(ByVal request As RealTimeTransaction) As Task(Of RealTimeTransactionResponse)
    End Function

    ''' <summary>
    ''' Implements CORETransactions.RealTimeTransactionAsync by returning the task from
    ''' RealTimeTransactionAsync1 unchanged.
    ''' </summary>
    Private Function CORETransactions_RealTimeTransactionAsync(request As RealTimeTransaction) As Task(Of RealTimeTransactionResponse) Implements CORETransactions.RealTimeTransactionAsync
        Return RealTimeTransactionAsync1(request)
    End Function
End Class
