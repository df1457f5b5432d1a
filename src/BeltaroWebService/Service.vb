Namespace BeltaroWebService
''' <summary>
''' Carries a full machine description: session, hardware, BIOS, operating system, serial number and
''' battery state. Every value is a String, so dates, build numbers and percentages reach the
''' service exactly as the caller formatted them, with no parsing or validation here.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
Public Class FirmwareUpdateToolnteractionRequestBody
    Inherits Object
    
    ''' <summary>
    ''' EmitDefaultValue:=false on every member means a field left as Nothing is omitted from the
    ''' XML entirely, while an empty string is still written as an empty element. Order fixes
    ''' element position, so SessionID always comes first.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public SessionID As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public ManufacturerName As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public ModelName As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
    Public BIOSVendor As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
    Public BIOSVersion As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
    Public BIOSReleaseDate As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
    Public OSBuildNumber As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
    Public OSProductName As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
    Public OSReleaseID As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
    Public ProcessorName As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
    Public OSArchitecture As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
    Public InstallDate As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
    Public SerialNumber As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
    Public BatteryChargeStatus As String
    
    ''' <summary>
    ''' Kept as text like BatteryChargeStatus, so a value such as "87" or "87%" is passed through
    ''' unchanged.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
    Public BatteryChargePercentage As String
    
    ''' <summary>
    ''' Leaves every field Nothing, so a body built this way and filled only partly serializes just
    ''' the fields that were set.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Parameters share the field names, so Me. is required on each assignment; without it the
    ''' parameter would be assigned to itself and the field would stay Nothing.
    ''' </summary>
    Public Sub New(ByVal SessionID As String, ByVal ManufacturerName As String, ByVal ModelName As String, ByVal BIOSVendor As String, ByVal BIOSVersion As String, ByVal BIOSReleaseDate As String, ByVal OSBuildNumber As String, ByVal OSProductName As String, ByVal OSReleaseID As String, ByVal ProcessorName As String, ByVal OSArchitecture As String, ByVal InstallDate As String, ByVal SerialNumber As String, ByVal BatteryChargeStatus As String, ByVal BatteryChargePercentage As String)
        MyBase.New
        Me.SessionID = SessionID
        Me.ManufacturerName = ManufacturerName
        Me.ModelName = ModelName
        Me.BIOSVendor = BIOSVendor
        Me.BIOSVersion = BIOSVersion
        Me.BIOSReleaseDate = BIOSReleaseDate
        Me.OSBuildNumber = OSBuildNumber
        Me.OSProductName = OSProductName
        Me.OSReleaseID = OSReleaseID
        Me.ProcessorName = ProcessorName
        Me.OSArchitecture = OSArchitecture
        Me.InstallDate = InstallDate
        Me.SerialNumber = SerialNumber
        Me.BatteryChargeStatus = BatteryChargeStatus
        Me.BatteryChargePercentage = BatteryChargePercentage
    End Sub
End Class

''' <summary>
''' Carries a reduced payload of session, identity and battery fields only, with no BIOS, OS or
''' processor data.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
Public Class FirmwareUpdateToolRestartRequestBody
    Inherits Object
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public SessionID As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public ManufacturerName As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public ModelName As String
    
    ''' <summary>
    ''' Order numbers are local to each contract, so SerialNumber is element 3 here but element 12
    ''' in the other body; both sides must keep these values matched to the same contract.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
    Public SerialNumber As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
    Public BatteryChargeStatus As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
    Public BatteryChargePercentage As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The argument order matches the Order numbers, so swapping two arguments puts each value in
    ''' the other's element without any compile error, since all are String.
    ''' </summary>
    Public Sub New(ByVal SessionID As String, ByVal ManufacturerName As String, ByVal ModelName As String, ByVal SerialNumber As String, ByVal BatteryChargeStatus As String, ByVal BatteryChargePercentage As String)
        MyBase.New
        Me.SessionID = SessionID
        Me.ManufacturerName = ManufacturerName
        Me.ModelName = ModelName
        Me.SerialNumber = SerialNumber
        Me.BatteryChargeStatus = BatteryChargeStatus
        Me.BatteryChargePercentage = BatteryChargePercentage
    End Sub
End Class
End Namespace
