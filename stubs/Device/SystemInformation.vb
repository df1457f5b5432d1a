' Stand-in for System.Windows.Forms.SystemInformation.PowerStatus, which throws under Mono's X11
' driver. Each call reads the PowerStatus lines of the device profile anew.
Imports System.Reflection
Imports System.Windows.Forms

Public Class SystemInformation

    Public Shared ReadOnly Property PowerStatus As PowerStatus
        Get
            ' Unlike the Windows Forms property, this getter throws when the profile lacks its
            ' BatteryChargeStatus, BatteryLifePercent or PowerLineStatus line.
            Dim arguments As Object() = {
                [Enum].Parse(GetType(BatteryChargeStatus), DeviceProfile.ReadValue("PowerStatus", "BatteryChargeStatus")),
                CInt(If(DeviceProfile.ReadValue("PowerStatus", "BatteryFullLifetime"), "-1")),
                Single.Parse(DeviceProfile.ReadValue("PowerStatus", "BatteryLifePercent"), Globalization.CultureInfo.InvariantCulture),
                CInt(If(DeviceProfile.ReadValue("PowerStatus", "BatteryLifeRemaining"), "-1")),
                [Enum].Parse(GetType(PowerLineStatus), DeviceProfile.ReadValue("PowerStatus", "PowerLineStatus"))}
            Return CType(Activator.CreateInstance(GetType(PowerStatus), BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, arguments, Nothing), PowerStatus)
        End Get
    End Property

End Class
