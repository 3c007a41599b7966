' Wraps a remote SOAP web service as a client proxy. Each remote operation is exposed three ways:
' a blocking call that returns the decoded result, a Begin call that starts the same request in
' the background, and an End call that collects that request's result. Every blocking call packs
' its arguments into an object array in declaration order, hands it to the inherited Invoke with
' the operation's name, and casts the first element of the returned array to the declared return
' type. Begin and End share one request, so the IAsyncResult from a Begin call must go to the End
' call of the same operation. Every operation, the sandbox and production variants included, is
' sent to the instance's Url; the variants differ only in the operation name on the wire.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace LicenseDNAWebService
    
    ''' <summary>
    ''' These attributes configure the proxy as a whole rather than any one call. The debugger steps
    ''' over its members, designers open it as plain code rather than a visual component, and the
    ''' binding name ties it to the service description's SOAP binding. XmlInclude registers
    ''' Object() with the serializer so that operations declared to return Object() can be read
    ''' back.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Object()))>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Building the proxy sends nothing; each operation below makes its own HTTP request when
        ''' called, using the settings the instance holds at that moment.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' The address is fixed here, but Url is a public inherited property. Callers can point
            ' an instance elsewhere after construction, and every later call, sandbox or
            ' production, follows the new value.
            Me.Url = "https://www.licensedna.com/LicenseDNAWebservice/Service1.asmx"
        End Sub
        
        ''' <summary>
        ''' Describes this operation's wire format: the SOAP action header, the request and response
        ''' namespaces, literal encoding and wrapped style. With wrapped style, all arguments become
        ''' child elements of one element named after the operation. The Begin and End methods below
        ''' carry no attribute of their own, because BeginInvoke and EndInvoke look up this method's
        ''' metadata by name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RegisterWebsiteUserWithLicenseDNA_SANDBOX", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterWebsiteUserWithLicenseDNA_SANDBOX(ByVal Username As String, ByVal Password As String, ByVal ProductCode As String, ByVal ProductId As Integer, ByVal ProductName As String, ByVal DistributorId As Integer, ByVal FirstName As String, ByVal LastName As String) As String
            ' The string must equal this method's own name, because the inherited Invoke finds the
            ' serialization metadata by that name; renaming the method alone would break every
            ' call. The array is serialized by position, so its order must follow the signature.
            ' For example, swapping ProductId and DistributorId would send each integer under the
            ' other's element name.
            Dim results() As Object = Me.Invoke("RegisterWebsiteUserWithLicenseDNA_SANDBOX", New Object() {Username, Password, ProductCode, ProductId, ProductName, DistributorId, FirstName, LastName})
            ' Index 0 holds the operation's return value, and later indexes would hold out
            ' parameters, which this operation has none of. A SOAP fault or transport error makes
            ' Invoke throw before this line. If results(0) is Nothing, CType to String returns
            ' Nothing rather than throwing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the same request as the blocking call without waiting for it. The callback, if
        ''' given, runs when the response arrives, and asyncState rides along on the IAsyncResult so
        ''' one callback can tell concurrent requests apart.
        ''' </summary>
        Public Function BeginRegisterWebsiteUserWithLicenseDNA_SANDBOX(ByVal Username As String, ByVal Password As String, ByVal ProductCode As String, ByVal ProductId As Integer, ByVal ProductName As String, ByVal DistributorId As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The name and argument order must match the blocking method exactly, because
            ' BeginInvoke builds the request from that method's attribute and signature.
            Return Me.BeginInvoke("RegisterWebsiteUserWithLicenseDNA_SANDBOX", New Object() {Username, Password, ProductCode, ProductId, ProductName, DistributorId, FirstName, LastName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult returned by BeginRegisterWebsiteUserWithLicenseDNA_SANDBOX;
        ''' if that request is still running, this call blocks until it finishes.
        ''' </summary>
        Public Function EndRegisterWebsiteUserWithLicenseDNA_SANDBOX(ByVal asyncResult As System.IAsyncResult) As String
            ' On the asynchronous path, network errors and SOAP faults from the background request
            ' are rethrown here, not in the Begin call or the callback.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Takes the same eight arguments and returns the same type as the sandbox registration.
        ''' Only the operation name and SOAP action differ, and the request goes to the same Url.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RegisterWebsiteUserWithLicenseDNA_PRODUCTION", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterWebsiteUserWithLicenseDNA_PRODUCTION(ByVal Username As String, ByVal Password As String, ByVal ProductCode As String, ByVal ProductId As Integer, ByVal ProductName As String, ByVal DistributorId As Integer, ByVal FirstName As String, ByVal LastName As String) As String
            ' The operation name must stay in step with this method's name, and the array order
            ' with its parameters, exactly as for the sandbox variant above.
            Dim results() As Object = Me.Invoke("RegisterWebsiteUserWithLicenseDNA_PRODUCTION", New Object() {Username, Password, ProductCode, ProductId, ProductName, DistributorId, FirstName, LastName})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Asynchronous start of the production registration; its IAsyncResult belongs only to
        ''' EndRegisterWebsiteUserWithLicenseDNA_PRODUCTION.
        ''' </summary>
        Public Function BeginRegisterWebsiteUserWithLicenseDNA_PRODUCTION(ByVal Username As String, ByVal Password As String, ByVal ProductCode As String, ByVal ProductId As Integer, ByVal ProductName As String, ByVal DistributorId As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RegisterWebsiteUserWithLicenseDNA_PRODUCTION", New Object() {Username, Password, ProductCode, ProductId, ProductName, DistributorId, FirstName, LastName}, callback, asyncState)
        End Function
        
        Public Function EndRegisterWebsiteUserWithLicenseDNA_PRODUCTION(ByVal asyncResult As System.IAsyncResult) As String
            ' Any failure of the production request surfaces here, so callers using the Begin and
            ' End pair must catch exceptions around this call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends one product code and returns the service's reply as a string. The proxy passes the
        ''' text through unchanged and does not interpret or validate it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AccountStatusForWebProductUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccountStatusForWebProductUser(ByVal ProductCode As String) As String
            ' With a one-element array, the request's wrapper element holds a single child
            ' carrying ProductCode.
            Dim results() As Object = Me.Invoke("AccountStatusForWebProductUser", New Object() {ProductCode})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the status query in the background; it pairs only with
        ''' EndAccountStatusForWebProductUser.
        ''' </summary>
        Public Function BeginAccountStatusForWebProductUser(ByVal ProductCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AccountStatusForWebProductUser", New Object() {ProductCode}, callback, asyncState)
        End Function
        
        Public Function EndAccountStatusForWebProductUser(ByVal asyncResult As System.IAsyncResult) As String
            ' results(0) is the reply string, cast the same way as in the blocking call, so both
            ' paths give the same value for the same response.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Production counterpart of the status query, with the same signature, address and result
        ''' type. Which variant is used depends only on which method the caller picks.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AccountStatusForWebProductUser_PRODUCTION", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccountStatusForWebProductUser_PRODUCTION(ByVal ProductCode As String) As String
            ' A wrong name here would make Invoke fail to find the metadata, so the call would
            ' fail before any request is sent.
            Dim results() As Object = Me.Invoke("AccountStatusForWebProductUser_PRODUCTION", New Object() {ProductCode})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Background start of the production status query; its result must be collected with
        ''' EndAccountStatusForWebProductUser_PRODUCTION.
        ''' </summary>
        Public Function BeginAccountStatusForWebProductUser_PRODUCTION(ByVal ProductCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AccountStatusForWebProductUser_PRODUCTION", New Object() {ProductCode}, callback, asyncState)
        End Function
        
        Public Function EndAccountStatusForWebProductUser_PRODUCTION(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends nineteen values in one request. All are strings except ProductID, which goes as an
        ''' integer. Because the arrays are built by position, a new field needs the same slot in
        ''' this signature, both arrays and the Begin signature.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendRunTimeErrorsToServer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendRunTimeErrorsToServer(ByVal OperatingSystemSerialNumber As String, ByVal ManufacturerName As String, ByVal PhysicalMemory As String, ByVal ProductID As Integer, ByVal CurrentUser As String, ByVal ComputerName As String, ByVal ModelName As String, ByVal CPUClockSpeed As String, ByVal ErrorSource As String, ByVal ErrorMessage As String, ByVal ProductName As String, ByVal VersionName As String, ByVal VersionofOs As String, ByVal VolumeSerial As String, ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal productCode As String, ByVal errordescription As String) As String
            ' The nineteen elements follow the parameter list one for one; values passed as
            ' Nothing are not dropped, so later positions keep their places.
            Dim results() As Object = Me.Invoke("SendRunTimeErrorsToServer", New Object() {OperatingSystemSerialNumber, ManufacturerName, PhysicalMemory, ProductID, CurrentUser, ComputerName, ModelName, CPUClockSpeed, ErrorSource, ErrorMessage, ProductName, VersionName, VersionofOs, VolumeSerial, firstname, lastname, email, productCode, errordescription})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The Begin signature repeats all nineteen parameters and adds callback and asyncState at
        ''' the end. Those two are not sent to the server; they only control the local asynchronous
        ''' call.
        ''' </summary>
        Public Function BeginSendRunTimeErrorsToServer(ByVal OperatingSystemSerialNumber As String, ByVal ManufacturerName As String, ByVal PhysicalMemory As String, ByVal ProductID As Integer, ByVal CurrentUser As String, ByVal ComputerName As String, ByVal ModelName As String, ByVal CPUClockSpeed As String, ByVal ErrorSource As String, ByVal ErrorMessage As String, ByVal ProductName As String, ByVal VersionName As String, ByVal VersionofOs As String, ByVal VolumeSerial As String, ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal productCode As String, ByVal errordescription As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This array must list the same nineteen values in the same order as the blocking
            ' call's array, or the background request would carry fields under the wrong element
            ' names.
            Return Me.BeginInvoke("SendRunTimeErrorsToServer", New Object() {OperatingSystemSerialNumber, ManufacturerName, PhysicalMemory, ProductID, CurrentUser, ComputerName, ModelName, CPUClockSpeed, ErrorSource, ErrorMessage, ProductName, VersionName, VersionofOs, VolumeSerial, firstname, lastname, email, productCode, errordescription}, callback, asyncState)
        End Function
        
        Public Function EndSendRunTimeErrorsToServer(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The acknowledgement string is returned without interpretation; any error text in it
            ' is not turned into an exception.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends an email address string and two integers, and returns a string. The integers go as
        ''' typed XML values, so no text formatting is involved.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetReceiptNumber", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReceiptNumber(ByVal CustomerEmailAddress As String, ByVal CompanyID As Integer, ByVal ProductID As Integer) As String
            ' The order is email, company, product, matching the signature; reordering the two
            ' integers would compile silently and send wrong values.
            Dim results() As Object = Me.Invoke("GetReceiptNumber", New Object() {CustomerEmailAddress, CompanyID, ProductID})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetReceiptNumber(ByVal CustomerEmailAddress As String, ByVal CompanyID As Integer, ByVal ProductID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Background start of the receipt lookup, paired with EndGetReceiptNumber.
            Return Me.BeginInvoke("GetReceiptNumber", New Object() {CustomerEmailAddress, CompanyID, ProductID}, callback, asyncState)
        End Function
        
        Public Function EndGetReceiptNumber(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The only operations here returning Integer are this one and GetProductID; each maps a
        ''' name string to a number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCompanyID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCompanyID(ByVal CompanyName As String) As Integer
            Dim results() As Object = Me.Invoke("GetCompanyID", New Object() {CompanyName})
            ' CType unboxes the Integer decoded from the response. If results(0) were Nothing,
            ' CType would yield 0, so a zero result cannot be told apart from a missing value at
            ' this point.
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginGetCompanyID(ByVal CompanyName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Background start of the company lookup; EndGetCompanyID applies the same Integer
            ' cast.
            Return Me.BeginInvoke("GetCompanyID", New Object() {CompanyName}, callback, asyncState)
        End Function
        
        Public Function EndGetCompanyID(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Both the blocking and the asynchronous paths convert with CType, so they treat a
            ' Nothing result alike.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Takes no arguments and returns a string, so it can check that the Url, network and SOAP
        ''' setup work without sending any data.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TestHTML", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestHTML() As String
            ' New Object(-1) {} declares an array whose upper bound is -1, which means zero
            ' elements. Invoke still needs an array, and the request carries only the empty
            ' wrapper element.
            Dim results() As Object = Me.Invoke("TestHTML", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginTestHTML(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the same empty array as the blocking call, since Nothing in place of an array
            ' is not what BeginInvoke expects.
            Return Me.BeginInvoke("TestHTML", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndTestHTML(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Maps a product name to an integer, using the same cast as GetCompanyID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetProductID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProductID(ByVal Productname As String) As Integer
            Dim results() As Object = Me.Invoke("GetProductID", New Object() {Productname})
            ' A server fault, such as an unknown name, throws in Invoke; a normal reply is unboxed
            ' here.
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginGetProductID(ByVal Productname As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetProductID", New Object() {Productname}, callback, asyncState)
        End Function
        
        Public Function EndGetProductID(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Returns an untyped array. The serializer decides each element's runtime type from the
        ''' response, so callers must check or convert every element before using it as a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAllProductsNames", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllProductsNames() As Object()
            ' This is another operation without arguments, so it passes an empty array with upper
            ' bound -1.
            Dim results() As Object = Me.Invoke("GetAllProductsNames", New Object(-1) {})
            ' The cast to Object() keeps whatever element types the serializer produced; an empty
            ' result comes back as a zero-length array or Nothing, depending on the response.
            Return CType(results(0),Object())
        End Function
        
        Public Function BeginGetAllProductsNames(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAllProductsNames", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetAllProductsNames(ByVal asyncResult As System.IAsyncResult) As Object()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Object())
        End Function
        
        ''' <summary>
        ''' Sends an integer product ID and a version string, and returns an untyped array whose
        ''' meaning and layout are set by the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDownloadParameters", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDownloadParameters(ByVal ProductID As Integer, ByVal VersionNumber As String) As Object()
            Dim results() As Object = Me.Invoke("GetDownloadParameters", New Object() {ProductID, VersionNumber})
            ' Callers index into this array by position, so a change in the server's element order
            ' would change their results without any error here.
            Return CType(results(0),Object())
        End Function
        
        Public Function BeginGetDownloadParameters(ByVal ProductID As Integer, ByVal VersionNumber As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Background start of the download-parameter lookup, paired with
            ' EndGetDownloadParameters.
            Return Me.BeginInvoke("GetDownloadParameters", New Object() {ProductID, VersionNumber}, callback, asyncState)
        End Function
        
        Public Function EndGetDownloadParameters(ByVal asyncResult As System.IAsyncResult) As Object()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Object())
        End Function
        
        ''' <summary>
        ''' Reports a download speed as a free-form string together with the product and version.
        ''' The proxy sends the text as given, with no unit conversion.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReportDownloadTime", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReportDownloadTime(ByVal ProductID As Integer, ByVal ProductName As String, ByVal DownSpeed As String, ByVal Versionnumber As String) As String
            ' The order is ID, name, speed, version; the three string arguments could be swapped
            ' without a compile error, so keep it matched to the signature.
            Dim results() As Object = Me.Invoke("ReportDownloadTime", New Object() {ProductID, ProductName, DownSpeed, Versionnumber})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginReportDownloadTime(ByVal ProductID As Integer, ByVal ProductName As String, ByVal DownSpeed As String, ByVal Versionnumber As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReportDownloadTime", New Object() {ProductID, ProductName, DownSpeed, Versionnumber}, callback, asyncState)
        End Function
        
        Public Function EndReportDownloadTime(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends fifteen values. TimeAtDownloadStarts is a Date and goes as an XML dateTime, while
        ''' TimeAtDownloadEnds is a String and goes as plain text, so the two ends of one download
        ''' use different formats on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReportDownloadEvent", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReportDownloadEvent(ByVal Productname As String, ByVal ProductID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal IPAddress As String, ByVal MachineCode As String, ByVal TimeAtDownloadStarts As Date, ByVal TimeAtDownloadEnds As String, ByVal Speed As String, ByVal CompletionStatus As String, ByVal EmailAddress As String, ByVal Address As String, ByVal City As String, ByVal State As String, ByVal Country As String) As String
            ' The seventh element is the start Date and the eighth the end string; their types
            ' differ, but positions still decide which element each value fills.
            Dim results() As Object = Me.Invoke("ReportDownloadEvent", New Object() {Productname, ProductID, FirstName, LastName, IPAddress, MachineCode, TimeAtDownloadStarts, TimeAtDownloadEnds, Speed, CompletionStatus, EmailAddress, Address, City, State, Country})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginReportDownloadEvent(ByVal Productname As String, ByVal ProductID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal IPAddress As String, ByVal MachineCode As String, ByVal TimeAtDownloadStarts As Date, ByVal TimeAtDownloadEnds As String, ByVal Speed As String, ByVal CompletionStatus As String, ByVal EmailAddress As String, ByVal Address As String, ByVal City As String, ByVal State As String, ByVal Country As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin array must mirror the blocking array element for element, including the
            ' Date in slot seven.
            Return Me.BeginInvoke("ReportDownloadEvent", New Object() {Productname, ProductID, FirstName, LastName, IPAddress, MachineCode, TimeAtDownloadStarts, TimeAtDownloadEnds, Speed, CompletionStatus, EmailAddress, Address, City, State, Country}, callback, asyncState)
        End Function
        
        Public Function EndReportDownloadEvent(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends seven values: an integer product ID, a Date install time and five strings, one of
        ''' them the install status text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReportInstallEvent", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReportInstallEvent(ByVal ProductID As Integer, ByVal Productname As String, ByVal MachineCode As String, ByVal IPAddress As String, ByVal TimeAtInstall As Date, ByVal ErrorAtInstall As String, ByVal InstallSucessStatus As String) As String
            ' TimeAtInstall is the only typed date here; the install status and error text are
            ' sent exactly as passed.
            Dim results() As Object = Me.Invoke("ReportInstallEvent", New Object() {ProductID, Productname, MachineCode, IPAddress, TimeAtInstall, ErrorAtInstall, InstallSucessStatus})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginReportInstallEvent(ByVal ProductID As Integer, ByVal Productname As String, ByVal MachineCode As String, ByVal IPAddress As String, ByVal TimeAtInstall As Date, ByVal ErrorAtInstall As String, ByVal InstallSucessStatus As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Background start of the install report, paired with EndReportInstallEvent.
            Return Me.BeginInvoke("ReportInstallEvent", New Object() {ProductID, Productname, MachineCode, IPAddress, TimeAtInstall, ErrorAtInstall, InstallSucessStatus}, callback, asyncState)
        End Function
        
        Public Function EndReportInstallEvent(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends four values: product ID, machine code, reason text and a Date for the uninstall
        ''' time.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReportUnInstallEvent", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReportUnInstallEvent(ByVal ProductID As Integer, ByVal MachineCode As String, ByVal ReasonForUnInstall As String, ByVal TimeAtUninstall As Date) As String
            ' The Date is serialized as an XML dateTime; the other three values keep their
            ' signature order.
            Dim results() As Object = Me.Invoke("ReportUnInstallEvent", New Object() {ProductID, MachineCode, ReasonForUnInstall, TimeAtUninstall})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginReportUnInstallEvent(ByVal ProductID As Integer, ByVal MachineCode As String, ByVal ReasonForUnInstall As String, ByVal TimeAtUninstall As Date, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Background start of the uninstall report; the callback fires once, when the response
            ' or failure arrives.
            Return Me.BeginInvoke("ReportUnInstallEvent", New Object() {ProductID, MachineCode, ReasonForUnInstall, TimeAtUninstall}, callback, asyncState)
        End Function
        
        Public Function EndReportUnInstallEvent(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Returns the price data for one product name as an untyped array, so callers have to
        ''' convert each element themselves.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetProductPrice", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProductPrice(ByVal ProductName As String) As Object()
            Dim results() As Object = Me.Invoke("GetProductPrice", New Object() {ProductName})
            ' An empty array or Nothing here means the response held no elements; CType does not
            ' turn either into an error.
            Return CType(results(0),Object())
        End Function
        
        Public Function BeginGetProductPrice(ByVal ProductName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetProductPrice", New Object() {ProductName}, callback, asyncState)
        End Function
        
        Public Function EndGetProductPrice(ByVal asyncResult As System.IAsyncResult) As Object()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Object())
        End Function
        
        ''' <summary>
        ''' Sends a product name and a distributor number, and returns an untyped array of discount
        ''' data.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDiscounts", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDiscounts(ByVal ProductName As String, ByVal DistributorID As Integer) As Object()
            ' The order is name, then distributor ID; a String and an Integer in this order are
            ' what the request expects.
            Dim results() As Object = Me.Invoke("GetDiscounts", New Object() {ProductName, DistributorID})
            Return CType(results(0),Object())
        End Function
        
        Public Function BeginGetDiscounts(ByVal ProductName As String, ByVal DistributorID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDiscounts", New Object() {ProductName, DistributorID}, callback, asyncState)
        End Function
        
        Public Function EndGetDiscounts(ByVal asyncResult As System.IAsyncResult) As Object()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Object())
        End Function
        
        ''' <summary>
        ''' Returns a DataSet that the serializer rebuilds from the schema and rows in the response.
        ''' Its tables and columns are whatever the server sent, so callers should look them up by
        ''' name and check that they exist.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCustomers", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomers(ByVal productid As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetCustomers", New Object() {productid})
            ' If results(0) is Nothing, CType returns Nothing, so callers need a null check before
            ' reading Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetCustomers(ByVal productid As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Background start of the customer query; EndGetCustomers returns the same DataSet
            ' shape.
            Return Me.BeginInvoke("GetCustomers", New Object() {productid}, callback, asyncState)
        End Function
        
        Public Function EndGetCustomers(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Sends a mode string, a machine code and two integers, an ID for the product and one for
        ''' the alert, and returns a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendAlertVisitByUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendAlertVisitByUser(ByVal productMode As String, ByVal machineCode As String, ByVal productId As Integer, ByVal alertId As Integer) As String
            ' productId and alertId are both Integer, so swapping their array positions would
            ' compile but send each under the other's element.
            Dim results() As Object = Me.Invoke("SendAlertVisitByUser", New Object() {productMode, machineCode, productId, alertId})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginSendAlertVisitByUser(ByVal productMode As String, ByVal machineCode As String, ByVal productId As Integer, ByVal alertId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendAlertVisitByUser", New Object() {productMode, machineCode, productId, alertId}, callback, asyncState)
        End Function
        
        Public Function EndSendAlertVisitByUser(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends one Date and returns a DataSet. The date goes as an XML dateTime, so its Kind and
        ''' offset handling come from the serializer, not this code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAlert", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAlert(ByVal dateTime As Date) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetAlert", New Object() {dateTime})
            ' The same Nothing handling as for GetCustomers applies: the cast passes Nothing
            ' through rather than throwing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetAlert(ByVal dateTime As Date, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAlert", New Object() {dateTime}, callback, asyncState)
        End Function
        
        Public Function EndGetAlert(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Sends an integer product ID and a Date, and returns a string that the proxy does not
        ''' interpret.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckUpgrades", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckUpgrades(ByVal productId As Integer, ByVal setupDate As Date) As String
            ' The Date is the second element, matching the signature.
            Dim results() As Object = Me.Invoke("CheckUpgrades", New Object() {productId, setupDate})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginCheckUpgrades(ByVal productId As Integer, ByVal setupDate As Date, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckUpgrades", New Object() {productId, setupDate}, callback, asyncState)
        End Function
        
        Public Function EndCheckUpgrades(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Unlike most operations here, ProductID is a String in this signature, so the value goes
        ''' as text rather than as a typed integer. Callers must convert an Integer ID before
        ''' passing it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IsUpdateAvailable", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsUpdateAvailable(ByVal ProductID As String, ByVal CreationDate As Date) As String
            ' Keep the string ID first and the Date second, as the attribute's wrapped request
            ' expects the elements in signature order.
            Dim results() As Object = Me.Invoke("IsUpdateAvailable", New Object() {ProductID, CreationDate})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginIsUpdateAvailable(ByVal ProductID As String, ByVal CreationDate As Date, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("IsUpdateAvailable", New Object() {ProductID, CreationDate}, callback, asyncState)
        End Function
        
        Public Function EndIsUpdateAvailable(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends a product name and returns a string; the proxy does not check or parse the
        ''' returned text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendURLToDownloadUpdatedVersion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendURLToDownloadUpdatedVersion(ByVal ProductName As String) As String
            ' The single-element array carries the product name as the only child of the wrapper
            ' element.
            Dim results() As Object = Me.Invoke("SendURLToDownloadUpdatedVersion", New Object() {ProductName})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginSendURLToDownloadUpdatedVersion(ByVal ProductName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendURLToDownloadUpdatedVersion", New Object() {ProductName}, callback, asyncState)
        End Function
        
        Public Function EndSendURLToDownloadUpdatedVersion(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends sixteen values. Amount is a string, and NoOfLicensePurchased, ProductID and
        ''' OrderID are integers. Positions thirteen, fifteen and sixteen must stay integers, or the
        ''' cast at the call site fails at compile time rather than on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendCustomerInformation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendCustomerInformation(ByVal FirstName As String, ByVal LastName As String, ByVal Address1 As String, ByVal Address2 As String, ByVal state As String, ByVal zip As String, ByVal Phone As String, ByVal Emailaddress As String, ByVal Fax As String, ByVal ProductName As String, ByVal Amount As String, ByVal ReceiptNumber As String, ByVal NoOfLicensePurchased As Integer, ByVal TypeOfLicense As String, ByVal ProductID As Integer, ByVal OrderID As Integer) As String
            ' The sixteen elements follow the signature one for one; Address1 and Address2, and
            ' Phone and Fax, are string pairs that would swap silently if reordered.
            Dim results() As Object = Me.Invoke("SendCustomerInformation", New Object() {FirstName, LastName, Address1, Address2, state, zip, Phone, Emailaddress, Fax, ProductName, Amount, ReceiptNumber, NoOfLicensePurchased, TypeOfLicense, ProductID, OrderID})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginSendCustomerInformation(ByVal FirstName As String, ByVal LastName As String, ByVal Address1 As String, ByVal Address2 As String, ByVal state As String, ByVal zip As String, ByVal Phone As String, ByVal Emailaddress As String, ByVal Fax As String, ByVal ProductName As String, ByVal Amount As String, ByVal ReceiptNumber As String, ByVal NoOfLicensePurchased As Integer, ByVal TypeOfLicense As String, ByVal ProductID As Integer, ByVal OrderID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin array must match the blocking array exactly, since both are serialized
            ' with this operation's single description.
            Return Me.BeginInvoke("SendCustomerInformation", New Object() {FirstName, LastName, Address1, Address2, state, zip, Phone, Emailaddress, Fax, ProductName, Amount, ReceiptNumber, NoOfLicensePurchased, TypeOfLicense, ProductID, OrderID}, callback, asyncState)
        End Function
        
        Public Function EndSendCustomerInformation(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends an order number, a product number and an email address, and returns the generated
        ''' code as a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GenerateProductCode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenerateProductCode(ByVal orderid As Integer, ByVal productid As Integer, ByVal email As String) As String
            ' orderid comes before productid; both are Integer, so the compiler cannot catch a
            ' swap.
            Dim results() As Object = Me.Invoke("GenerateProductCode", New Object() {orderid, productid, email})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGenerateProductCode(ByVal orderid As Integer, ByVal productid As Integer, ByVal email As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GenerateProductCode", New Object() {orderid, productid, email}, callback, asyncState)
        End Function
        
        Public Function EndGenerateProductCode(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sandbox counterpart of GenerateProductCode, with the same three arguments and the same
        ''' address; only the operation name differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GenerateProductCode_SANDBOX", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenerateProductCode_SANDBOX(ByVal orderid As Integer, ByVal productid As Integer, ByVal email As String) As String
            ' The name must stay "GenerateProductCode_SANDBOX" to match this method, or Invoke
            ' cannot find its metadata.
            Dim results() As Object = Me.Invoke("GenerateProductCode_SANDBOX", New Object() {orderid, productid, email})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGenerateProductCode_SANDBOX(ByVal orderid As Integer, ByVal productid As Integer, ByVal email As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GenerateProductCode_SANDBOX", New Object() {orderid, productid, email}, callback, asyncState)
        End Function
        
        Public Function EndGenerateProductCode_SANDBOX(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends fourteen values. Compared with SendCustomerInformation it has no Amount and no
        ''' NoOfLicensePurchased, and ProductID is a String here, so code that calls both must
        ''' convert the ID for this one.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateCustomerInformation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCustomerInformation(ByVal FirstName As String, ByVal LastName As String, ByVal Address1 As String, ByVal Address2 As String, ByVal state As String, ByVal zip As String, ByVal Phone As String, ByVal Emailaddress As String, ByVal Fax As String, ByVal ProductName As String, ByVal ReceiptNumber As String, ByVal TypeOfLicense As String, ByVal ProductID As String, ByVal OrderID As Integer) As String
            ' ProductID is the thirteenth element and goes as text; OrderID, last, is the only
            ' integer sent.
            Dim results() As Object = Me.Invoke("UpdateCustomerInformation", New Object() {FirstName, LastName, Address1, Address2, state, zip, Phone, Emailaddress, Fax, ProductName, ReceiptNumber, TypeOfLicense, ProductID, OrderID})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginUpdateCustomerInformation(ByVal FirstName As String, ByVal LastName As String, ByVal Address1 As String, ByVal Address2 As String, ByVal state As String, ByVal zip As String, ByVal Phone As String, ByVal Emailaddress As String, ByVal Fax As String, ByVal ProductName As String, ByVal ReceiptNumber As String, ByVal TypeOfLicense As String, ByVal ProductID As String, ByVal OrderID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Background start of the customer update, paired with EndUpdateCustomerInformation.
            Return Me.BeginInvoke("UpdateCustomerInformation", New Object() {FirstName, LastName, Address1, Address2, state, zip, Phone, Emailaddress, Fax, ProductName, ReceiptNumber, TypeOfLicense, ProductID, OrderID}, callback, asyncState)
        End Function
        
        Public Function EndUpdateCustomerInformation(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends one integer product ID and returns a single key string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSingleTrialKey", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSingleTrialKey(ByVal ProductID As Integer) As String
            Dim results() As Object = Me.Invoke("GetSingleTrialKey", New Object() {ProductID})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetSingleTrialKey(ByVal ProductID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSingleTrialKey", New Object() {ProductID}, callback, asyncState)
        End Function
        
        Public Function EndGetSingleTrialKey(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends a machine code, an integer product ID and a user string, in that order, and
        ''' returns a string. Each call is a separate request, so calling it twice sends two
        ''' requests.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSingleTrialKeyAndReportTrialEvent", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSingleTrialKeyAndReportTrialEvent(ByVal machineCode As String, ByVal ProductID As Integer, ByVal User As String) As String
            ' The machine code comes first here, unlike most operations, where the product ID
            ' leads.
            Dim results() As Object = Me.Invoke("GetSingleTrialKeyAndReportTrialEvent", New Object() {machineCode, ProductID, User})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetSingleTrialKeyAndReportTrialEvent(ByVal machineCode As String, ByVal ProductID As Integer, ByVal User As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSingleTrialKeyAndReportTrialEvent", New Object() {machineCode, ProductID, User}, callback, asyncState)
        End Function
        
        Public Function EndGetSingleTrialKeyAndReportTrialEvent(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends one product ID and returns an untyped array; the number and types of its elements
        ''' are set by the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetMultipleTrialKeys", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMultipleTrialKeys(ByVal ProductID As Integer) As Object()
            Dim results() As Object = Me.Invoke("GetMultipleTrialKeys", New Object() {ProductID})
            ' Callers must check each element's runtime type before treating it as a key string.
            Return CType(results(0),Object())
        End Function
        
        Public Function BeginGetMultipleTrialKeys(ByVal ProductID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetMultipleTrialKeys", New Object() {ProductID}, callback, asyncState)
        End Function
        
        Public Function EndGetMultipleTrialKeys(ByVal asyncResult As System.IAsyncResult) As Object()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Object())
        End Function
        
        ''' <summary>
        ''' Sandbox activation. It takes the same six arguments as ActivateProduct (three name and
        ''' contact strings, a machine code, an integer product ID and a product code) and goes to
        ''' the same Url.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivateProduct_SANDBOX", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivateProduct_SANDBOX(ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal machinecode As String, ByVal productid As Integer, ByVal productcode As String) As String
            ' The order is first name, last name, email, machine code, product ID, product code;
            ' the four leading strings would swap silently if reordered.
            Dim results() As Object = Me.Invoke("ActivateProduct_SANDBOX", New Object() {firstname, lastname, email, machinecode, productid, productcode})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginActivateProduct_SANDBOX(ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal machinecode As String, ByVal productid As Integer, ByVal productcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ActivateProduct_SANDBOX", New Object() {firstname, lastname, email, machinecode, productid, productcode}, callback, asyncState)
        End Function
        
        Public Function EndActivateProduct_SANDBOX(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Production activation, identical in signature and address to the sandbox variant above;
        ''' the operation name alone selects it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivateProduct", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivateProduct(ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal machinecode As String, ByVal productid As Integer, ByVal productcode As String) As String
            ' The name must match this method's name exactly, as for every blocking call here.
            Dim results() As Object = Me.Invoke("ActivateProduct", New Object() {firstname, lastname, email, machinecode, productid, productcode})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginActivateProduct(ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal machinecode As String, ByVal productid As Integer, ByVal productcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ActivateProduct", New Object() {firstname, lastname, email, machinecode, productid, productcode}, callback, asyncState)
        End Function
        
        Public Function EndActivateProduct(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends an integer product ID, three personal strings, a license key and a product key,
        ''' and returns a string. The two keys are the last two elements, in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AuthorizeKeyAndUnlockProduct", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AuthorizeKeyAndUnlockProduct(ByVal ProductID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal email As String, ByVal LIcenseKey As String, ByVal ProductKey As String) As String
            ' LIcenseKey comes before ProductKey; both are strings, so reordering them would
            ' compile and send each key under the other's element.
            Dim results() As Object = Me.Invoke("AuthorizeKeyAndUnlockProduct", New Object() {ProductID, FirstName, LastName, email, LIcenseKey, ProductKey})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginAuthorizeKeyAndUnlockProduct(ByVal ProductID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal email As String, ByVal LIcenseKey As String, ByVal ProductKey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Background start of the key authorization, paired with
            ' EndAuthorizeKeyAndUnlockProduct.
            Return Me.BeginInvoke("AuthorizeKeyAndUnlockProduct", New Object() {ProductID, FirstName, LastName, email, LIcenseKey, ProductKey}, callback, asyncState)
        End Function
        
        Public Function EndAuthorizeKeyAndUnlockProduct(ByVal asyncResult As System.IAsyncResult) As String
            ' As with every End method here, the IAsyncResult must come from the matching Begin
            ' call, and any failure of the background request is rethrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
    End Class
End Namespace
