' Part of the stand-in for the browser engine (see WebBrowser.vb). Visual Basic cannot declare IWebBrowser's
' CreateNewWindow event, whose delegate returns a value, so no Visual Basic class implements the engine's
' interfaces: a StandIn is a transparent proxy that passes each call of an interface member to the member of
' the same name and parameter types of its target; a member that the target lacks does nothing.
Namespace Mono.WebKit
    Public Class StandIn
        Inherits RealProxy
        Implements IRemotingTypeInfo

        Private ReadOnly target As Object

        Public Sub New(type As Type, target As Object)
            MyBase.New(type)
            Me.target = target
        End Sub

        Public Overrides Function Invoke(message As IMessage) As IMessage
            If TypeOf message Is IConstructionCallMessage Then
                Return EnterpriseServicesHelper.CreateConstructionReturnMessage(message, GetTransparentProxy())
            End If
            Dim methodCall As IMethodCallMessage = message
            Dim method = target.GetType().GetMethod(methodCall.MethodName, methodCall.MethodSignature)
            Dim returnType = CType(methodCall.MethodBase, Reflection.MethodInfo).ReturnType
            Try
                If method IsNot Nothing Then Return New ReturnMessage(method.Invoke(target, methodCall.Args), Nothing, 0, Nothing, methodCall)
            Catch ex As Reflection.TargetInvocationException
                Return New ReturnMessage(ex.InnerException, methodCall)
            End Try
            Dim result = If(returnType.IsValueType AndAlso returnType IsNot GetType(Void), Activator.CreateInstance(returnType), Nothing)
            Return New ReturnMessage(result, Nothing, 0, Nothing, methodCall)
        End Function

        Public Function CanCastTo(type As Type, o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
            Return True
        End Function

        Public Property TypeName As String Implements IRemotingTypeInfo.TypeName
    End Class

    ' Makes each new WebBrowser a StandIn for an Engine.
    Public Class StandInAttribute
        Inherits ProxyAttribute

        Public Overrides Function CreateInstance(serverType As Type) As MarshalByRefObject
            Return New StandIn(GetType(IWebBrowser), New Engine()).GetTransparentProxy()
        End Function
    End Class
End Namespace
