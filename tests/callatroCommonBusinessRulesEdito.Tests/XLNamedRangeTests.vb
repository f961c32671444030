''' <summary>A named range's value read through the getter that matches its declared type.</summary>
Public Class XLNamedRangeTests

    ''' <summary>
    ''' Each row holds the declared type, the stored value, the getter expected for that type and
    ''' its result. Decimal has no getter of its own, so 3D is read through StrValue as "3".
    ''' </summary>
    Public Shared ReadOnly Property TypedValues As IEnumerable(Of Object())
        Get
            Return {
                New Object() {GetType(String), "abc", "StrValue", "abc"},
                New Object() {GetType(Integer), 42, "IntValue", 42},
                New Object() {GetType(Double), 2.5, "DblValue", 2.5},
                New Object() {GetType(Date), New Date(2020, 1, 2), "DteValue", New Date(2020, 1, 2)},
                New Object() {GetType(Boolean), True, "BoolValue", True},
                New Object() {GetType(Decimal), 3D, "StrValue", "3"}}
        End Get
    End Property

    <Theory, MemberData(NameOf(TypedValues))>
    Public Sub DeclaredTypePicksItsGetter(type As Type, value As Object, propertyName As String, expected As Object)
        Dim range As New XLNamedRange("Rate", type, value)
        Dim prop = range.GetPropBasedOnValueType()
        Assert.Equal(propertyName, prop.Name)
        Assert.Equal(expected, prop.GetValue(range, Nothing))
    End Sub

    <Fact>
    Public Sub GettersConvertTheStoredValue()
        ' Getters convert the stored value whatever the declared type: the string "42" reads as 42
        ' and 42.0, and the integer 1 reads as True.
        Dim range As New XLNamedRange("Count", GetType(String), "42")
        Assert.Equal(42, range.IntValue)
        Assert.Equal(42.0, range.DblValue)
        Assert.True(New XLNamedRange("Flag", GetType(Integer), 1).BoolValue)
        ' A range with only a name reads as 0, False and Date.MinValue.
        Dim empty As New XLNamedRange("Empty")
        Assert.Equal(0, empty.IntValue)
        Assert.False(empty.BoolValue)
        Assert.Equal(Date.MinValue, empty.DteValue)
    End Sub

    <Fact>
    Public Sub ValueThatCannotConvertOrNoTypeThrows()
        Assert.Throws(Of InvalidCastException)(Function() New XLNamedRange("Count", GetType(Integer), "abc").IntValue)
        ' Without a declared type, the getter lookup throws NullReferenceException rather than
        ' returning Nothing.
        Assert.Throws(Of NullReferenceException)(Function() New XLNamedRange("Count").GetPropBasedOnValueType())
    End Sub
End Class
