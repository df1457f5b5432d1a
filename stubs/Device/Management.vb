' Stand-in for System.Management (WMI), which throws NotImplementedException under Mono.
' A query yields one instance of the class named after FROM when the device profile has lines for
' that class; its properties and the out values of its Get<Name> methods are the profile's values.

Namespace System.Management

    Public Class ManagementObjectSearcher

        Private ReadOnly className As String

        Public Sub New(queryString As String)
            className = queryString.Substring(queryString.ToUpperInvariant().IndexOf(" FROM ") + 6).Trim().Split(" "c)(0)
        End Sub

        Public Sub New(scope As String, queryString As String)
            Me.New(queryString)
        End Sub

        Public Function [Get]() As IEnumerable(Of ManagementObject)
            Dim instances As New List(Of ManagementObject)
            If DeviceProfile.HasClass(className) Then instances.Add(New ManagementObject(className))
            Return instances
        End Function

    End Class

    Public Class ManagementBaseObject

        Protected ReadOnly className As String

        Friend Sub New(className As String)
            Me.className = className
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Return DeviceProfile.ReadValue(className, propertyName)
            End Get
        End Property

    End Class

    Public Class ManagementObject
        Inherits ManagementBaseObject

        Friend Sub New(className As String)
            MyBase.New(className)
        End Sub

        ' A Get<Name> method hands back the out value <Name> of this instance.
        Public Function InvokeMethod(methodName As String, inParameters As ManagementBaseObject, options As Object) As ManagementBaseObject
            If Not methodName.StartsWith("Get") OrElse Item(methodName.Substring(3)) Is Nothing Then
                Throw New MissingMethodException(className, methodName)
            End If
            Return Me
        End Function

    End Class

End Namespace
