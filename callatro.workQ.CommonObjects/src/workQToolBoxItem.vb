''' <summary>
''' Carries one toolbox entry across a data contract: a group, a business object with its category,
''' and a field. Each part has descriptive text, and the object, category and field each have an
''' icon held as raw bytes. Thirteen members are required, so deserialization fails when any of them
''' is absent. CanReport, CanGroup, IsFieldVisible and GroupMetaData are optional, and when missing
''' they stay False or Nothing. The byte-array getters return the stored array itself, so changes
''' made through it by a caller show up in this item.
''' </summary>
<Runtime.Serialization.DataContractAttribute()> Public Class workQToolBoxItem


#Region " Private members "

    Private mstrGroupCode As String
    Private mstrGroupDesc As String
    Private mstrGroupMetaData As String
    Private mstrBODesc As String
    Private mbytBOIcon() As Byte
    Private mstrBOToolTip As String
    Private mboolCanReport As Boolean
    Private mstrBOCategory As String
    Private mbytCategoryIcon() As Byte
    Private mstrFieldDesc As String
    Private mbytFieldIcon() As Byte
    Private mstrFieldMetaData As String
    Private mstrFieldName As String
    Private mstrFieldProperty As String
    Private mstrFieldType As String
    Private mboolCanGroup As Boolean
    Private mboolIsFieldVisible As Boolean

#End Region

    <Runtime.Serialization.DataMemberAttribute(IsRequired:=True)> Public Property GroupCode() As String
        Get
            Return mstrGroupCode
        End Get
        Set(ByVal value As String)
            mstrGroupCode = value
        End Set
    End Property

    <Runtime.Serialization.DataMemberAttribute(IsRequired:=True)> Public Property GroupDesc() As String
        Get
            Return mstrGroupDesc
        End Get
        Set(ByVal value As String)
            mstrGroupDesc = value
        End Set
    End Property

    <Runtime.Serialization.DataMemberAttribute(IsRequired:=True)> Public Property BODesc() As String
        Get
            Return mstrBODesc
        End Get
        Set(ByVal value As String)
            mstrBODesc = value
        End Set
    End Property

    <Runtime.Serialization.DataMemberAttribute(IsRequired:=True)> Public Property BOIcon() As Byte()
        Get
            Return mbytBOIcon
        End Get
        Set(ByVal value() As Byte)
            mbytBOIcon = value
        End Set
    End Property

    <Runtime.Serialization.DataMemberAttribute(IsRequired:=True)> Public Property BOToolTip() As String
        Get
            Return mstrBOToolTip
        End Get
        Set(ByVal value As String)
            mstrBOToolTip = value
        End Set
    End Property

    <Runtime.Serialization.DataMemberAttribute(IsRequired:=True)> Public Property BOCategory() As String
        Get
            Return mstrBOCategory
        End Get
        Set(ByVal value As String)
            mstrBOCategory = value
        End Set
    End Property

    <Runtime.Serialization.DataMemberAttribute(IsRequired:=True)> Public Property CategoryIcon() As Byte()
        Get
            Return mbytCategoryIcon
        End Get
        Set(ByVal value() As Byte)
            mbytCategoryIcon = value
        End Set
    End Property

    <Runtime.Serialization.DataMemberAttribute(IsRequired:=True)> Public Property FieldName() As String
        Get
            Return mstrFieldName
        End Get
        Set(ByVal value As String)
            mstrFieldName = value
        End Set
    End Property

    <Runtime.Serialization.DataMemberAttribute(IsRequired:=True)> Public Property FieldDesc() As String
        Get
            Return mstrFieldDesc
        End Get
        Set(ByVal value As String)
            mstrFieldDesc = value
        End Set
    End Property

    <Runtime.Serialization.DataMemberAttribute(IsRequired:=True)> Public Property FieldIcon() As Byte()
        Get
            Return mbytFieldIcon
        End Get
        Set(ByVal value() As Byte)
            mbytFieldIcon = value
        End Set
    End Property

    <Runtime.Serialization.DataMemberAttribute(IsRequired:=True)> Public Property FieldMetaData() As String
        Get
            Return mstrFieldMetaData
        End Get
        Set(ByVal value As String)
            mstrFieldMetaData = value
        End Set
    End Property

    <Runtime.Serialization.DataMemberAttribute(IsRequired:=True)> Public Property FieldProperty() As String
        Get
            Return mstrFieldProperty
        End Get
        Set(ByVal value As String)
            mstrFieldProperty = value
        End Set
    End Property

    <Runtime.Serialization.DataMemberAttribute(IsRequired:=True)> Public Property FieldType() As String
        Get
            Return mstrFieldType
        End Get
        Set(ByVal value As String)
            mstrFieldType = value
        End Set
    End Property

    <Runtime.Serialization.DataMemberAttribute()> Public Property CanReport() As Boolean
        Get
            Return mboolCanReport
        End Get
        Set(ByVal value As Boolean)
            mboolCanReport = value
        End Set
    End Property

    <Runtime.Serialization.DataMemberAttribute()> Public Property CanGroup() As Boolean
        Get
            Return mboolCanGroup
        End Get
        Set(ByVal value As Boolean)
            mboolCanGroup = value
        End Set
    End Property

    <Runtime.Serialization.DataMemberAttribute()> Public Property IsFieldVisible() As Boolean
        Get
            Return mboolIsFieldVisible
        End Get
        Set(ByVal value As Boolean)
            mboolIsFieldVisible = value
        End Set
    End Property

    <Runtime.Serialization.DataMemberAttribute()> Public Property GroupMetaData() As String
        Get
            Return mstrGroupMetaData
        End Get
        Set(ByVal value As String)
            mstrGroupMetaData = value
        End Set
    End Property

End Class
