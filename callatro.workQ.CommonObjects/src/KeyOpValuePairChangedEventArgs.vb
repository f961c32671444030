' Carries a KeyOpValuePair together with a ChangedItem value naming which of its parts changed;
' both are set through the constructor and can be replaced later through their public setters.
Imports System.Runtime.Serialization
Imports System.ServiceModel

<DataContract()> _
Public Class KeyOpValuePairChangedEventArgs

#Region "variables"
    Private mKeyOpValuePair As KeyOpValuePair
    Private mChange As ChangedItem
#End Region
    ''' <summary>
    ''' defines items that can be changed. Not all will be used.
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum ChangedItem
        <EnumMember()> _
        KeyName
        <EnumMember()> _
        KeyValue
        <EnumMember()> _
        [Operator]
        <EnumMember()> _
        Type
        <EnumMember()> _
        DefaultValue
        <EnumMember()> _
        IsRequired
        <EnumMember()> _
        IsGridVisible = 5

    End Enum

    ''' <summary>
    ''' KeyOpValuePair that was changed
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(IsRequired:=True)> _
    Public Property KeyOpValuePair() As KeyOpValuePair
        Get
            Return mKeyOpValuePair
        End Get
        Set(ByVal value As KeyOpValuePair)
            mKeyOpValuePair = value
        End Set
    End Property

    ''' <summary>
    ''' This property has no DataMember attribute, so the data contract carries only the
    ''' KeyOpValuePair, and a deserialized instance reads KeyName, the enum's zero value.
    ''' </summary>
    Public Property Change() As ChangedItem
        Get
            Return mChange
        End Get
        Set(ByVal value As ChangedItem)
            mChange = value
        End Set
    End Property

    ''' <summary>
    ''' The parameter is stored as given, with no null check, so it may be Nothing.
    ''' </summary>
    Public Sub New(ByVal param As KeyOpValuePair, ByVal changedItem As ChangedItem)
        KeyOpValuePair = param
        Change = changedItem
    End Sub

End Class
