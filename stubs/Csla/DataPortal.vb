' Stand-in for the CSLA .NET 2.x DataPortal (the Csla library is not served by any registry).
' It runs every call in this process: it makes the business object through its non-public
' constructor and calls the object's own DataPortal_XYZ method, picking the overload by the
' type of the criteria, inside a TransactionScope where the method asks for one.
Imports System.Reflection
Imports System.Transactions

Namespace Csla

    Public Enum TransactionalTypes
        TransactionScope
    End Enum

    <AttributeUsage(AttributeTargets.Method)> _
    Public NotInheritable Class RunLocalAttribute
        Inherits Attribute
    End Class

    ''' <summary>
    ''' The portal runs a method marked with this inside a TransactionScope, the one kind there is.
    ''' </summary>
    <AttributeUsage(AttributeTargets.Method)> _
    Public NotInheritable Class TransactionalAttribute
        Inherits Attribute

        Public Sub New(ByVal transactionType As TransactionalTypes)
        End Sub
    End Class

    ''' <summary>
    ''' The base of the name/value lists' criteria; the type they are made with is not kept.
    ''' </summary>
    <Serializable()> _
    Public MustInherit Class CriteriaBase
        Protected Sub New(ByVal type As Type)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown by the portal when a DataPortal_XYZ method fails; BusinessException is the
    ''' exception thrown inside the method.
    ''' </summary>
    <Serializable()> _
    Public Class DataPortalException
        Inherits Exception

        Public Sub New(ByVal message As String, ByVal ex As Exception)
            MyBase.New(message, ex)
        End Sub

        Public ReadOnly Property BusinessException() As Exception
            Get
                Return InnerException
            End Get
        End Property
    End Class

    Public NotInheritable Class DataPortal

        Private Sub New()
        End Sub

        Public Shared Function Create(Of T)() As T
            Dim obj As Object = MakeObject(GetType(T))
            CType(obj, Core.BusinessBase).MarkNew()
            Run(obj, "DataPortal_Create", Nothing, False)
            Return CType(obj, T)
        End Function

        Public Shared Function Fetch(Of T)() As T
            Dim obj As Object = MakeObject(GetType(T))
            Run(obj, "DataPortal_Fetch", Nothing, False)
            Return Loaded(Of T)(obj)
        End Function

        Public Shared Function Fetch(Of T)(ByVal criteria As Object) As T
            Dim obj As Object = MakeObject(GetType(T))
            Run(obj, "DataPortal_Fetch", criteria, True)
            Return Loaded(Of T)(obj)
        End Function

        ''' <summary>
        ''' The business class is the one the criteria class is nested in.
        ''' </summary>
        Public Shared Sub Delete(ByVal criteria As Object)
            Run(MakeObject(criteria.GetType().DeclaringType), "DataPortal_Delete", criteria, True)
        End Sub

        Public Shared Function Execute(Of T As CommandBase)(ByVal command As T) As T
            Run(command, "DataPortal_Execute", Nothing, False)
            Return command
        End Function

        ''' <summary>
        ''' An editable object is deleted, inserted or updated by its state; a list runs its
        ''' DataPortal_Update. The object saved is the one returned.
        ''' </summary>
        Public Shared Function Update(Of T)(ByVal obj As T) As T
            Dim business As Core.BusinessBase = TryCast(obj, Core.BusinessBase)
            If business Is Nothing Then
                Run(obj, "DataPortal_Update", Nothing, False)
            ElseIf business.IsDeleted Then
                If Not business.IsNew Then
                    Run(obj, "DataPortal_DeleteSelf", Nothing, False)
                End If
                business.MarkNew()
            Else
                If business.IsNew Then
                    Run(obj, "DataPortal_Insert", Nothing, False)
                Else
                    Run(obj, "DataPortal_Update", Nothing, False)
                End If
                business.MarkOld()
            End If
            Return obj
        End Function

        Private Shared Function Loaded(Of T)(ByVal obj As Object) As T
            Dim business As Core.BusinessBase = TryCast(obj, Core.BusinessBase)
            If business IsNot Nothing Then business.MarkOld()
            Return CType(obj, T)
        End Function

        Private Shared Function MakeObject(ByVal objectType As Type) As Object
            Return Activator.CreateInstance(objectType, True)
        End Function

        Private Shared Sub Run(ByVal obj As Object, ByVal methodName As String, ByVal criteria As Object, ByVal hasCriteria As Boolean)
            Dim method As MethodInfo = FindMethod(obj.GetType(), methodName, criteria, hasCriteria)
            Dim args() As Object = Nothing
            If hasCriteria Then args = New Object() {criteria}
            Try
                If method.IsDefined(GetType(TransactionalAttribute), True) Then
                    Using scope As New TransactionScope()
                        method.Invoke(obj, args)
                        scope.Complete()
                    End Using
                Else
                    method.Invoke(obj, args)
                End If
            Catch ex As TargetInvocationException
                Throw New DataPortalException("DataPortal." & methodName & " failed (" & ex.InnerException.Message & ")", ex.InnerException)
            End Try
        End Sub

        ''' <summary>
        ''' Of the methods with the name, the one whose parameter takes the criteria; where
        ''' several do, the one declared for the most derived type.
        ''' </summary>
        Private Shared Function FindMethod(ByVal objectType As Type, ByVal methodName As String, ByVal criteria As Object, ByVal hasCriteria As Boolean) As MethodInfo
            Dim found As MethodInfo = Nothing
            Dim t As Type = objectType
            Do While t IsNot Nothing AndAlso found Is Nothing
                For Each m As MethodInfo In t.GetMethods(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
                    If m.Name <> methodName Then Continue For
                    Dim params() As ParameterInfo = m.GetParameters()
                    If Not hasCriteria Then
                        If params.Length = 0 Then Return m
                    ElseIf params.Length = 1 AndAlso params(0).ParameterType.IsInstanceOfType(criteria) Then
                        If found Is Nothing OrElse found.GetParameters()(0).ParameterType.IsAssignableFrom(params(0).ParameterType) Then
                            found = m
                        End If
                    End If
                Next
                t = t.BaseType
            Loop
            If found Is Nothing Then
                Throw New NotSupportedException(methodName & " is not implemented by " & objectType.Name)
            End If
            Return found
        End Function

    End Class

End Namespace
