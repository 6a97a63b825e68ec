' Stand-in for the CSLA .NET 2.x editable base classes: the object's state (new, dirty,
' deleted, child), property checks and Save through the DataPortal.
Imports System.ComponentModel

Namespace Csla.Core

    <Serializable()> _
    Public MustInherit Class BusinessBase
        Implements INotifyPropertyChanged

        Private mIsNew As Boolean = True
        Private mIsDirty As Boolean
        Private mIsDeleted As Boolean
        Private mIsChild As Boolean
        Private mValidationRules As Validation.ValidationRules
        <NonSerialized()> Private mPropertyChanged As PropertyChangedEventHandler

        Protected Sub New()
            AddBusinessRules()
            AddInstanceBusinessRules()
            AddAuthorizationRules()
        End Sub

        Public Custom Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
            AddHandler(ByVal value As PropertyChangedEventHandler)
                mPropertyChanged = CType([Delegate].Combine(mPropertyChanged, value), PropertyChangedEventHandler)
            End AddHandler
            RemoveHandler(ByVal value As PropertyChangedEventHandler)
                mPropertyChanged = CType([Delegate].Remove(mPropertyChanged, value), PropertyChangedEventHandler)
            End RemoveHandler
            RaiseEvent(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
                If mPropertyChanged IsNot Nothing Then mPropertyChanged.Invoke(sender, e)
            End RaiseEvent
        End Event

        <Browsable(False)> _
        Public ReadOnly Property IsNew() As Boolean
            Get
                Return mIsNew
            End Get
        End Property

        <Browsable(False)> _
        Public Overridable ReadOnly Property IsDirty() As Boolean
            Get
                Return mIsDirty
            End Get
        End Property

        <Browsable(False)> _
        Public ReadOnly Property IsDeleted() As Boolean
            Get
                Return mIsDeleted
            End Get
        End Property

        <Browsable(False)> _
        Public Overridable ReadOnly Property IsValid() As Boolean
            Get
                ' This stub always reports the object as valid. In CSLA, IsValid is true only
                ' while the validation rules hold no broken rules, so here Save never stops on
                ' invalid data.
                Return True
            End Get
        End Property

        <Browsable(False)> _
        Public ReadOnly Property IsChild() As Boolean
            Get
                Return mIsChild
            End Get
        End Property

        Protected ReadOnly Property ValidationRules() As Validation.ValidationRules
            Get
                If mValidationRules Is Nothing Then mValidationRules = New Validation.ValidationRules()
                Return mValidationRules
            End Get
        End Property

        Protected Overridable Sub AddBusinessRules()
        End Sub

        Protected Overridable Sub AddInstanceBusinessRules()
        End Sub

        Protected Overridable Sub AddAuthorizationRules()
        End Sub

        ''' <summary>
        ''' No authorization rules are kept, so every property may be read and written.
        ''' </summary>
        Public Function CanReadProperty(ByVal propertyName As String, ByVal throwOnFalse As Boolean) As Boolean
            Return True
        End Function

        Public Function CanWriteProperty(ByVal propertyName As String, ByVal throwOnFalse As Boolean) As Boolean
            Return True
        End Function

        Protected Sub PropertyHasChanged(ByVal propertyName As String)
            ValidationRules.CheckRules()
            MarkDirty()
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

        Protected Friend Sub MarkNew()
            mIsNew = True
            mIsDeleted = False
            MarkDirty()
        End Sub

        Protected Friend Sub MarkOld()
            mIsNew = False
            mIsDirty = False
        End Sub

        Protected Sub MarkDirty()
            ' This only sets the flag. CSLA's MarkDirty also raises PropertyChanged with an empty
            ' property name so bound controls refresh, and this stub does not.
            mIsDirty = True
        End Sub

        Protected Sub MarkAsChild()
            mIsChild = True
        End Sub

        Friend Sub MarkDeleted()
            mIsDeleted = True
            MarkDirty()
        End Sub

        Protected MustOverride Function GetIdValue() As Object

        Public Overrides Function ToString() As String
            Return GetIdValue().ToString()
        End Function

        Protected Overridable Sub DataPortal_Create()
            Throw New NotSupportedException("Create is not supported")
        End Sub

        Protected Overridable Sub DataPortal_Insert()
            Throw New NotSupportedException("Insert is not supported")
        End Sub

        Protected Overridable Sub DataPortal_Update()
            Throw New NotSupportedException("Update is not supported")
        End Sub

        Protected Overridable Sub DataPortal_DeleteSelf()
            Throw New NotSupportedException("Delete is not supported")
        End Sub

    End Class

End Namespace

Namespace Csla

    <Serializable()> _
    Public MustInherit Class BusinessBase(Of T As BusinessBase(Of T))
        Inherits Core.BusinessBase

        ''' <summary>
        ''' Inserts a new object, updates a changed one and deletes one marked deleted. An
        ''' unchanged object is not written. A child is saved only by its parent.
        ''' </summary>
        Public Overridable Function Save() As T
            If IsChild Then Throw New NotSupportedException("Can not directly save a child object")
            ' CSLA throws Csla.Validation.ValidationException here, not InvalidOperationException.
            ' It also refuses to save an object whose edit level is above zero, which this stub
            ' does not check.
            If Not IsValid Then Throw New InvalidOperationException("Object is not valid and can not be saved")
            If IsDirty Then Return DataPortal.Update(CType(Me, T))
            Return CType(Me, T)
        End Function

    End Class

End Namespace

Namespace Csla.Validation

    ''' <summary>
    ''' The business classes add no rules, so there is nothing to check.
    ''' </summary>
    <Serializable()> _
    Public Class ValidationRules
        Public Sub CheckRules()
        End Sub
    End Class

End Namespace
