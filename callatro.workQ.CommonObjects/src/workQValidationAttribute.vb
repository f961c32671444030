Imports System.ServiceModel
Imports System.Security.Authentication

''' <summary>
''' Can be applied several times to one property, once for each invalid value. Properties that
''' override it do not inherit it.
''' </summary>
<AttributeUsage(AttributeTargets.Property, AllowMultiple:=True, Inherited:=False)> _
Public Class workQValidationAttribute
    Inherits Attribute
    ''' <summary>
    ''' The attribute only records the chosen kind; nothing in this class checks a property against
    ''' it.
    ''' </summary>
    Public Enum InvalidValueTypes
        [Integer]
        [String]
        [Class]
        IsNullOrEmpty
        NullValue
        ListItemNotSelected
        Zero
        PropertyEquals
        IsEmpty
        ValueEquals
        Empty
        PropertyEmpty
    End Enum

    ''' <summary>
    ''' Omitted message and property arguments default to "", so DisplayMessage and ClassProperty
    ''' are never Nothing when this constructor is used.
    ''' </summary>
    Public Sub New(ByVal valueType As InvalidValueTypes, ByVal invalidValue As Object, _
         ByVal boolWarningOnly As Boolean, Optional ByVal strDisplayMessage As String = "", _
         Optional ByVal strClassProperty As String = "")
        Me.ValueType = valueType
        Me.InvalidValue = invalidValue
        Me.WarningOnly = boolWarningOnly
        Me.DisplayMessage = strDisplayMessage
        Me.ClassProperty = strClassProperty
    End Sub

    Public Property ValueType As InvalidValueTypes
    ''' <summary>
    ''' As an attribute argument, the value passed here must be a constant, a type or an array.
    ''' </summary>
    Public Property InvalidValue As Object
    Public Property WarningOnly As Boolean
    Public Property DisplayMessage As String
    Public Property ClassProperty As String
End Class
