' Stand-in for one member of the VB runtime that fails under Mono: My.Computer.Registry.SetValue with a
' value name of Nothing, which on Windows writes the key's default value and under Mono throws
' NullReferenceException. Compiled into the program as part of the compiler's My.MyComputer class, it
' passes Nothing on as "" (the default value) and hands every call to the runtime's own registry proxy.
Imports Microsoft.Win32

Namespace My

    Partial Friend Class MyComputer
        Private ReadOnly RegistryStandIn As New MonoRegistryProxy(MyBase.Registry)

        Public Shadows ReadOnly Property Registry() As MonoRegistryProxy
            Get
                Return RegistryStandIn
            End Get
        End Property
    End Class

    Friend Class MonoRegistryProxy
        Private ReadOnly Proxy As Microsoft.VisualBasic.MyServices.RegistryProxy

        Friend Sub New(ByVal proxy As Microsoft.VisualBasic.MyServices.RegistryProxy)
            Me.Proxy = proxy
        End Sub

        Public ReadOnly Property ClassesRoot() As RegistryKey
            Get
                Return Proxy.ClassesRoot
            End Get
        End Property

        Public ReadOnly Property CurrentUser() As RegistryKey
            Get
                Return Proxy.CurrentUser
            End Get
        End Property

        Public Function GetValue(ByVal keyName As String, ByVal valueName As String, ByVal defaultValue As Object) As Object
            Return Proxy.GetValue(keyName, valueName, defaultValue)
        End Function

        Public Sub SetValue(ByVal keyName As String, ByVal valueName As String, ByVal value As Object)
            Proxy.SetValue(keyName, If(valueName, ""), value)
        End Sub

        Public Sub SetValue(ByVal keyName As String, ByVal valueName As String, ByVal value As Object, ByVal valueKind As RegistryValueKind)
            Proxy.SetValue(keyName, If(valueName, ""), value, valueKind)
        End Sub
    End Class

End Namespace
