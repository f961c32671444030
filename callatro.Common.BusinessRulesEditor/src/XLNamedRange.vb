' Holds a named value with a declared Type and exposes the value through typed read-only
' properties. GetPropBasedOnValueType picks among those properties by reflection, based on the
' declared type. ToString gives the display name with a fixed prefix removed.
Imports HubOne
<Serializable()> _
Public Class XLNamedRange
    Private mstrName As String
    Private mobjValue As Object
    ''' <summary>
    ''' mPropType stays Nothing when only the name constructor is used, and GetPropBasedOnValueType
    ''' then throws on mPropType.FullName.
    ''' </summary>
    Private mPropType As Type

    <ComponentModel.Browsable(False)> _
    Public ReadOnly Property Name() As String
        Get
            Return mstrName
        End Get
    End Property

    ''' <summary>
    ''' Each typed getter converts the stored object with a VB conversion function, so it throws
    ''' when the value does not convert, as IntValue does on "abc". Browsable(False) keeps these
    ''' properties out of property grids.
    ''' </summary>
    <ComponentModel.Browsable(False)> _
    Public ReadOnly Property IntValue() As Integer
        Get
            Return CInt(mobjValue)
        End Get
    End Property
    <ComponentModel.Browsable(False)> _
    Public ReadOnly Property StrValue() As String
        Get
            Return CStr(mobjValue)
        End Get
    End Property
    <ComponentModel.Browsable(False)> _
    Public ReadOnly Property DblValue() As Double
        Get
            Return CDbl(mobjValue)
        End Get
    End Property
    <ComponentModel.Browsable(False)> _
    Public ReadOnly Property DteValue() As DateTime
        Get
            Return CDate(mobjValue)
        End Get
    End Property
    <ComponentModel.Browsable(False)> _
    Public ReadOnly Property BoolValue() As Boolean
        Get
            Return CBool(mobjValue)
        End Get
    End Property
    <ComponentModel.Browsable(False)> _
    Public ReadOnly Property Type() As Type
        Get
            Return mPropType
        End Get
    End Property

    <ComponentModel.Browsable(False)> _
    Public Property Value() As Object
        Get
            Return mobjValue
        End Get
        Set(ByVal value As Object)
            mobjValue = value
        End Set
    End Property

    ''' <summary>
    ''' The constructors chain from name, to name and type, to name, type and value.
    ''' </summary>
    Public Sub New(ByVal Name As String)
        mstrName = Name
    End Sub

    Public Sub New(ByVal Name As String, ByVal type As Type)
        Me.New(Name)
        mPropType = type
    End Sub

    Public Sub New(ByVal Name As String, ByVal type As Type, ByVal value As Object)
        Me.New(Name, type)
        mobjValue = value
    End Sub

    ''' <summary>
    ''' Matches the declared type's FullName against five types and returns the PropertyInfo of the
    ''' matching typed getter. For example, a Double range yields DblValue, while a Decimal range
    ''' falls to Case Else and yields StrValue.
    ''' </summary>
    Public Function GetPropBasedOnValueType() As System.Reflection.PropertyInfo

        Dim cPropString As System.Reflection.PropertyInfo = Nothing


        Try

            Select Case mPropType.FullName

                Case GetType(String).FullName
                    cPropString = Me.GetType.GetProperty("StrValue")

                Case GetType(Integer).FullName
                    cPropString = Me.GetType.GetProperty("IntValue")

                Case GetType(Double).FullName
                    cPropString = Me.GetType.GetProperty("DblValue")

                Case GetType(Date).FullName
                    cPropString = Me.GetType.GetProperty("DteValue")

                Case GetType(Boolean).FullName
                    cPropString = Me.GetType.GetProperty("BoolValue")

                Case Else
                    cPropString = Me.GetType.GetProperty("StrValue")

            End Select

        Catch ex As Exception
            Throw ex
        End Try

        Return cPropString

    End Function

    ''' <summary>
    ''' A name such as "workQ.XLOutput.Total" displays as ".Total". The prefix check is
    ''' case-sensitive, and a null or empty name gives "Name not set".
    ''' </summary>
    Public Overrides Function ToString() As String


        Try

            If Not String.IsNullOrEmpty(Me.Name) Then
                If Me.Name.StartsWith("workQ.XLOutput") Then
                    Return Me.Name.Substring(Len("workQ.XLOutput"))
                End If
                Return Me.Name
            Else
                Return "Name not set"
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Function
End Class
