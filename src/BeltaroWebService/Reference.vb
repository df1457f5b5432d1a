Imports System.Runtime.Serialization

Namespace BeltaroWebService
    
    ''' <summary>
    ''' Request body for the completion report. The contract namespace must match the service's
    ''' namespace, or the service will not bind these fields.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class FirmwareUpdateToolCompletedRequestBody
        
        ''' <summary>
        ''' With EmitDefaultValue false, a Nothing string is left out of the message instead of
        ''' being sent as an empty element. Order fixes the element sequence, which must match the
        ''' service's schema.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SessionID As String
        
        ''' <summary>
        ''' If a caller passes Nothing here, this element is left out and the next element that is
        ''' present follows SessionID directly. For example, with ManufacturerName Nothing the
        ''' message holds SessionID, then ModelName, then the rest in Order sequence.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public ManufacturerName As String
        
        ''' <summary>
        ''' The model name goes out as given, with no trimming or case change in this type.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public ModelName As String
        
        ''' <summary>
        ''' The serial number is sent as free text, and nothing in this type checks its length or
        ''' format.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public SerialNumber As String
        
        ''' <summary>
        ''' The status is plain text, and this type sets no list of allowed values.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public BatteryChargeStatus As String
        
        ''' <summary>
        ''' The percentage travels as a string, so a caller that passes "85" sends exactly that
        ''' text. A value outside 0 to 100, or one with a percent sign, is not rejected here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public BatteryChargePercentage As String
        
        ''' <summary>
        ''' Leaves every field Nothing. The client's flat completion method uses this constructor
        ''' and then assigns fields one by one, so any field it left unassigned would stay out of
        ''' the message.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies the arguments one to one with no validation. Empty strings reach the service as
        ''' given, and Nothing ones are omitted.
        ''' </summary>
        Public Sub New(ByVal SessionID As String, ByVal ManufacturerName As String, ByVal ModelName As String, ByVal SerialNumber As String, ByVal BatteryChargeStatus As String, ByVal BatteryChargePercentage As String)
            MyBase.New
            ' The parameters share the field names, so Me is what selects the field. Dropping it
            ' would assign each parameter to itself and leave the field Nothing.
            Me.SessionID = SessionID
            Me.ManufacturerName = ManufacturerName
            Me.ModelName = ModelName
            Me.SerialNumber = SerialNumber
            Me.BatteryChargeStatus = BatteryChargeStatus
            ' This field is assigned last, but assignment order has no effect on the element
            ' sequence, which comes only from the Order values.
            Me.BatteryChargePercentage = BatteryChargePercentage
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body for the BitLocker report. It follows the same omission and ordering rules and
    ''' carries the status text instead of battery fields.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class FirmwareUpdateToolBitLockerStatusRequestBody
        
        ''' <summary>
        ''' These use the same Order values, 0 to 3, as the completion body, so the four identity
        ''' elements lead both messages in the same sequence.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SessionID As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public ManufacturerName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public ModelName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public SerialNumber As String
        
        ''' <summary>
        ''' Startup sends either "Enabled" or "Disabled" here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public BitLockerStatus As String
        
        ''' <summary>
        ''' The fields start as Nothing. A body sent without any assignment is an operation element
        ''' with no children.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The arguments map to fields by position, in the same sequence as their Order values. The
        ''' client's flat BitLocker method builds its body field by field instead of calling this
        ''' constructor.
        ''' </summary>
        Public Sub New(ByVal SessionID As String, ByVal ManufacturerName As String, ByVal ModelName As String, ByVal SerialNumber As String, ByVal BitLockerStatus As String)
            MyBase.New
            Me.SessionID = SessionID
            Me.ManufacturerName = ManufacturerName
            Me.ModelName = ModelName
            Me.SerialNumber = SerialNumber
            ' With EmitDefaultValue false, passing Nothing here drops the status element entirely,
            ' whereas an empty string still sends an empty element.
            Me.BitLockerStatus = BitLockerStatus
        End Sub
    End Class
    
    ''' <summary>
    ''' Every call is synchronous and blocks until the service replies or the binding's timeout
    ''' expires.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class FirmwareUpdateToolSoapClient
        Inherits System.ServiceModel.ClientBase(Of CalraVik.BeltaroWebService.FirmwareUpdateToolSoap)
        Implements CalraVik.BeltaroWebService.FirmwareUpdateToolSoap
        
        ''' <summary>
        ''' Takes the endpoint from the application config file. That file must hold exactly one
        ''' client endpoint for contract "BeltaroWebService.FirmwareUpdateToolSoap" before this
        ''' client is created.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named endpoint element from the config file.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            ' The name must match the name attribute of a client endpoint element for this
            ' contract in the config file.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses a config endpoint but replaces its address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' The address string is turned into an endpoint address, so it must be an absolute
            ' URI. The binding and behaviors still come from the named config entry.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Works like the string form, but the caller supplies a ready EndpointAddress, which
            ' can also carry an identity or headers.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Binding and address come from code, so no config entry is needed.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Timeouts, message sizes and security then come only from the binding object passed
            ' in.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Forwards an already wrapped request straight to the channel. The flat overload below
        ''' builds that request.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function FirmwareUpdateToolnteraction(ByVal request As CalraVik.BeltaroWebService.FirmwareUpdateToolnteractionRequest) As CalraVik.BeltaroWebService.FirmwareUpdateToolnteractionResponse Implements CalraVik.BeltaroWebService.FirmwareUpdateToolSoap.FirmwareUpdateToolnteraction
            ' Each call here is one request and one reply on the channel that ClientBase manages
            ' for this client instance. A transport failure can leave that client in the Faulted
            ' state, and later calls on the same instance then fail.
            Return MyBase.Channel.FirmwareUpdateToolnteraction(request)
        End Function
        
        ''' <summary>
        ''' Wraps fifteen strings into one request body and returns only the service's Boolean.
        ''' Every parameter is a string, so swapping two arguments still compiles and sends the
        ''' values under the wrong elements.
        ''' </summary>
        Public Function FirmwareUpdateToolnteraction(ByVal SessionID As String, ByVal ManufacturerName As String, ByVal ModelName As String, ByVal BIOSVendor As String, ByVal BIOSVersion As String, ByVal BIOSReleaseDate As String, ByVal OSBuildNumber As String, ByVal OSProductName As String, ByVal OSReleaseID As String, ByVal ProcessorName As String, ByVal OSArchitecture As String, ByVal InstallDate As String, ByVal SerialNumber As String, ByVal BatteryChargeStatus As String, ByVal BatteryChargePercentage As String) As Boolean
            ' The request is a message contract with a single body part, so all fifteen values
            ' have to be placed into Body before the send.
            Dim inValue As CalraVik.BeltaroWebService.FirmwareUpdateToolnteractionRequest = New CalraVik.BeltaroWebService.FirmwareUpdateToolnteractionRequest()
            ' A fresh body has every field Nothing. An argument passed as Nothing stays Nothing,
            ' and whether it is then omitted depends on that body type's member settings.
            inValue.Body = New CalraVik.BeltaroWebService.FirmwareUpdateToolnteractionRequestBody()
            ' Assignment order has no effect on the message. Element order comes from the body
            ' type's contract, so reordering these lines changes nothing on the wire.
            inValue.Body.SessionID = SessionID
            inValue.Body.ManufacturerName = ManufacturerName
            inValue.Body.ModelName = ModelName
            inValue.Body.BIOSVendor = BIOSVendor
            inValue.Body.BIOSVersion = BIOSVersion
            inValue.Body.BIOSReleaseDate = BIOSReleaseDate
            inValue.Body.OSBuildNumber = OSBuildNumber
            inValue.Body.OSProductName = OSProductName
            inValue.Body.OSReleaseID = OSReleaseID
            inValue.Body.ProcessorName = ProcessorName
            inValue.Body.OSArchitecture = OSArchitecture
            ' InstallDate passes through as text, so the caller decides its date format. Two
            ' callers that format the same moment differently send different strings.
            inValue.Body.InstallDate = InstallDate
            inValue.Body.SerialNumber = SerialNumber
            inValue.Body.BatteryChargeStatus = BatteryChargeStatus
            ' The percentage stays a string here as well, so no numeric conversion or range check
            ' happens on this path.
            inValue.Body.BatteryChargePercentage = BatteryChargePercentage
            ' Calling through the interface runs the typed overload. A fault reply or a transport
            ' failure surfaces here as an exception.
            Dim retVal As CalraVik.BeltaroWebService.FirmwareUpdateToolnteractionResponse = CType(Me,CalraVik.BeltaroWebService.FirmwareUpdateToolSoap).FirmwareUpdateToolnteraction(inValue)
            ' The reply must carry a body. The Boolean is whatever the service returned.
            Return retVal.Body.FirmwareUpdateToolnteractionResult
        End Function
        
        ''' <summary>
        ''' Advanced browsability keeps this message-level overload out of the default IntelliSense
        ''' list, which steers callers to the flat overload.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function FirmwareUpdateToolRestart(ByVal request As CalraVik.BeltaroWebService.FirmwareUpdateToolRestartRequest) As CalraVik.BeltaroWebService.FirmwareUpdateToolRestartResponse Implements CalraVik.BeltaroWebService.FirmwareUpdateToolSoap.FirmwareUpdateToolRestart
            ' Sends the restart message under the action declared for this operation on the
            ' interface.
            Return MyBase.Channel.FirmwareUpdateToolRestart(request)
        End Function
        
        ''' <summary>
        ''' Takes the same parameter list as FirmwareUpdateToolCompleted, so the compiler cannot
        ''' tell a call to the wrong one.
        ''' </summary>
        Public Function FirmwareUpdateToolRestart(ByVal SessionID As String, ByVal ManufacturerName As String, ByVal ModelName As String, ByVal SerialNumber As String, ByVal BatteryChargeStatus As String, ByVal BatteryChargePercentage As String) As Boolean
            ' Builds the restart request the same way as the interaction method, but with only the
            ' six identity and battery values.
            Dim inValue As CalraVik.BeltaroWebService.FirmwareUpdateToolRestartRequest = New CalraVik.BeltaroWebService.FirmwareUpdateToolRestartRequest()
            inValue.Body = New CalraVik.BeltaroWebService.FirmwareUpdateToolRestartRequestBody()
            inValue.Body.SessionID = SessionID
            inValue.Body.ManufacturerName = ManufacturerName
            inValue.Body.ModelName = ModelName
            ' The serial number is copied unchanged, like every other argument in this method.
            inValue.Body.SerialNumber = SerialNumber
            inValue.Body.BatteryChargeStatus = BatteryChargeStatus
            inValue.Body.BatteryChargePercentage = BatteryChargePercentage
            Dim retVal As CalraVik.BeltaroWebService.FirmwareUpdateToolRestartResponse = CType(Me,CalraVik.BeltaroWebService.FirmwareUpdateToolSoap).FirmwareUpdateToolRestart(inValue)
            ' Only this Boolean reaches the caller, and the rest of the response object is
            ' discarded.
            Return retVal.Body.FirmwareUpdateToolRestartResult
        End Function
        
        ''' <summary>
        ''' Like the other typed overloads, this is the member that the flat method below reaches
        ''' through the interface cast.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function FirmwareUpdateToolCompleted(ByVal request As CalraVik.BeltaroWebService.FirmwareUpdateToolCompletedRequest) As CalraVik.BeltaroWebService.FirmwareUpdateToolCompletedResponse Implements CalraVik.BeltaroWebService.FirmwareUpdateToolSoap.FirmwareUpdateToolCompleted
            Return MyBase.Channel.FirmwareUpdateToolCompleted(request)
        End Function
        
        ''' <summary>
        ''' Takes the same six parameters as the restart call. On the wire, the action and the
        ''' operation element name are what tell the service which report this is.
        ''' </summary>
        Public Function FirmwareUpdateToolCompleted(ByVal SessionID As String, ByVal ManufacturerName As String, ByVal ModelName As String, ByVal SerialNumber As String, ByVal BatteryChargeStatus As String, ByVal BatteryChargePercentage As String) As Boolean
            Dim inValue As CalraVik.BeltaroWebService.FirmwareUpdateToolCompletedRequest = New CalraVik.BeltaroWebService.FirmwareUpdateToolCompletedRequest()
            ' This uses the body type defined at the top of this file, so its EmitDefaultValue
            ' settings apply, and an argument passed as Nothing is left out of the message.
            inValue.Body = New CalraVik.BeltaroWebService.FirmwareUpdateToolCompletedRequestBody()
            inValue.Body.SessionID = SessionID
            inValue.Body.ManufacturerName = ManufacturerName
            inValue.Body.ModelName = ModelName
            inValue.Body.SerialNumber = SerialNumber
            inValue.Body.BatteryChargeStatus = BatteryChargeStatus
            inValue.Body.BatteryChargePercentage = BatteryChargePercentage
            Dim retVal As CalraVik.BeltaroWebService.FirmwareUpdateToolCompletedResponse = CType(Me,CalraVik.BeltaroWebService.FirmwareUpdateToolSoap).FirmwareUpdateToolCompleted(inValue)
            ' Nothing in the reply is read except the result. A reply body that lacks the result
            ' element yields False.
            Return retVal.Body.FirmwareUpdateToolCompletedResult
        End Function
        
        ''' <summary>
        ''' Typed overload for the BitLocker report. It forwards the wrapped request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function FirmwareUpdateToolBitLockerStatus(ByVal request As CalraVik.BeltaroWebService.FirmwareUpdateToolBitLockerStatusRequest) As CalraVik.BeltaroWebService.FirmwareUpdateToolBitLockerStatusResponse Implements CalraVik.BeltaroWebService.FirmwareUpdateToolSoap.FirmwareUpdateToolBitLockerStatus
            Return MyBase.Channel.FirmwareUpdateToolBitLockerStatus(request)
        End Function
        
        ''' <summary>
        ''' Takes no battery fields, unlike the other reports.
        ''' </summary>
        Public Function FirmwareUpdateToolBitLockerStatus(ByVal SessionID As String, ByVal ManufacturerName As String, ByVal ModelName As String, ByVal SerialNumber As String, ByVal BitLockerStatus As String) As Boolean
            ' Builds a five-field body. A Nothing status argument is omitted under the body's
            ' EmitDefaultValue setting, so the service then sees no status at all rather than an
            ' empty one.
            Dim inValue As CalraVik.BeltaroWebService.FirmwareUpdateToolBitLockerStatusRequest = New CalraVik.BeltaroWebService.FirmwareUpdateToolBitLockerStatusRequest()
            inValue.Body = New CalraVik.BeltaroWebService.FirmwareUpdateToolBitLockerStatusRequestBody()
            inValue.Body.SessionID = SessionID
            inValue.Body.ManufacturerName = ManufacturerName
            inValue.Body.ModelName = ModelName
            inValue.Body.SerialNumber = SerialNumber
            ' Any text goes through here, because this method does not limit the status to the two
            ' values Startup sends.
            inValue.Body.BitLockerStatus = BitLockerStatus
            Dim retVal As CalraVik.BeltaroWebService.FirmwareUpdateToolBitLockerStatusResponse = CType(Me,CalraVik.BeltaroWebService.FirmwareUpdateToolSoap).FirmwareUpdateToolBitLockerStatus(inValue)
            Return retVal.Body.FirmwareUpdateToolBitLockerStatusResult
        End Function
    End Class
    
    ''' <summary>
    ''' ConfigurationName must equal the contract name on the endpoint in the config file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="BeltaroWebService.FirmwareUpdateToolSoap")>  _
    Public Interface FirmwareUpdateToolSoap
        
        ''' <summary>
        ''' Action strings must match the service's SOAP actions exactly, spelling included.
        ''' ReplyAction "*" accepts a reply with any action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/FirmwareUpdateToolnteraction", ReplyAction:="*")>  _
        Function FirmwareUpdateToolnteraction(ByVal request As CalraVik.BeltaroWebService.FirmwareUpdateToolnteractionRequest) As CalraVik.BeltaroWebService.FirmwareUpdateToolnteractionResponse
        
        ''' <summary>
        ''' Each operation carries its own action. WCF rejects a contract in which two operations
        ''' share an action, because incoming messages could not be told apart.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/FirmwareUpdateToolRestart", ReplyAction:="*")>  _
        Function FirmwareUpdateToolRestart(ByVal request As CalraVik.BeltaroWebService.FirmwareUpdateToolRestartRequest) As CalraVik.BeltaroWebService.FirmwareUpdateToolRestartResponse
        
        ''' <summary>
        ''' The request type is a message contract, so the operation takes exactly this one
        ''' parameter. WCF does not allow plain parameters beside a message contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/FirmwareUpdateToolCompleted", ReplyAction:="*")>  _
        Function FirmwareUpdateToolCompleted(ByVal request As CalraVik.BeltaroWebService.FirmwareUpdateToolCompletedRequest) As CalraVik.BeltaroWebService.FirmwareUpdateToolCompletedResponse
        
        ''' <summary>
        ''' The return type is also a message contract, so callers must read the Boolean from its
        ''' Body.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/FirmwareUpdateToolBitLockerStatus", ReplyAction:="*")>  _
        Function FirmwareUpdateToolBitLockerStatus(ByVal request As CalraVik.BeltaroWebService.FirmwareUpdateToolBitLockerStatusRequest) As CalraVik.BeltaroWebService.FirmwareUpdateToolBitLockerStatusResponse
    End Interface
    
    ''' <summary>
    ''' With IsWrapped false there is no extra wrapper element. The Body member's own element, named
    ''' below, becomes the only child of the SOAP body, and that is how the operation name reaches
    ''' the service.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class FirmwareUpdateToolnteractionRequest
        
        ''' <summary>
        ''' Name and Namespace set the outer element that the service matches against. The fields
        ''' inside it take their namespace from the body type's DataContract.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="FirmwareUpdateToolnteraction", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As CalraVik.BeltaroWebService.FirmwareUpdateToolnteractionRequestBody
    End Class
    
    ''' <summary>
    ''' Response wrapper, read from the reply under the same no-wrapper rule.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class FirmwareUpdateToolnteractionResponse
        
        ''' <summary>
        ''' The reply's single body child must have this name and namespace to be read into Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="FirmwareUpdateToolnteractionResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As CalraVik.BeltaroWebService.FirmwareUpdateToolnteractionResponseBody
    End Class
    
    ''' <summary>
    ''' Body type that holds only the result flag.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class FirmwareUpdateToolnteractionResponseBody
        
        ''' <summary>
        ''' Without EmitDefaultValue false, the flag is always written when serialized. On reading,
        ''' a missing result element leaves the field at False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public FirmwareUpdateToolnteractionResult As Boolean
    End Class
    
    ''' <summary>
    ''' Restart request wrapper. Its Body element carries the operation name, as with the
    ''' interaction request.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class FirmwareUpdateToolRestartRequest
        
        ''' <summary>
        ''' This element name differs from the completion request's. Together with the action, it is
        ''' what separates the two calls that share a parameter list.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="FirmwareUpdateToolRestart", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As CalraVik.BeltaroWebService.FirmwareUpdateToolRestartRequestBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class FirmwareUpdateToolRestartResponse
        
        ''' <summary>
        ''' The reply element adds the Response suffix to the operation name, following the same
        ''' pattern as the other replies.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="FirmwareUpdateToolRestartResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As CalraVik.BeltaroWebService.FirmwareUpdateToolRestartResponseBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class FirmwareUpdateToolRestartResponseBody
        
        ''' <summary>
        ''' The same reading rule applies: an empty restart response gives False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public FirmwareUpdateToolRestartResult As Boolean
    End Class
    
    ''' <summary>
    ''' Carries the completion body defined at the top of this file, whose fields drop out of the
    ''' message when Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class FirmwareUpdateToolCompletedRequest
        
        ''' <summary>
        ''' This namespace matches the body type's DataContract namespace, so the outer element and
        ''' its fields share one namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="FirmwareUpdateToolCompleted", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As CalraVik.BeltaroWebService.FirmwareUpdateToolCompletedRequestBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class FirmwareUpdateToolCompletedResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="FirmwareUpdateToolCompletedResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As CalraVik.BeltaroWebService.FirmwareUpdateToolCompletedResponseBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class FirmwareUpdateToolCompletedResponseBody
        
        ''' <summary>
        ''' This is the result the flat completion method returns. False covers both a service that
        ''' answered False and a missing element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public FirmwareUpdateToolCompletedResult As Boolean
    End Class
    
    ''' <summary>
    ''' BitLocker request wrapper around the five-field body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class FirmwareUpdateToolBitLockerStatusRequest
        
        ''' <summary>
        ''' The element name must match the service's BitLocker operation element for the request to
        ''' bind.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="FirmwareUpdateToolBitLockerStatus", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As CalraVik.BeltaroWebService.FirmwareUpdateToolBitLockerStatusRequestBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class FirmwareUpdateToolBitLockerStatusResponse
        
        ''' <summary>
        ''' Reply wrapper whose Body the flat BitLocker method reads after the call returns.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="FirmwareUpdateToolBitLockerStatusResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As CalraVik.BeltaroWebService.FirmwareUpdateToolBitLockerStatusResponseBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class FirmwareUpdateToolBitLockerStatusResponseBody
        
        ''' <summary>
        ''' This is the flag read by the flat BitLocker method. A reply without it reads as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public FirmwareUpdateToolBitLockerStatusResult As Boolean
    End Class
    
End Namespace
