Public Class KeyOpValuePairConnectorComparer : Implements IComparer(Of KeyOpValuePair)

    ''' <summary>
    ''' sort by connector
    ''' </summary>
    ''' <param name="x"></param>
    ''' <param name="y"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function Compare(ByVal x As KeyOpValuePair, ByVal y As KeyOpValuePair) As Integer Implements System.Collections.Generic.IComparer(Of KeyOpValuePair).Compare

        ' The comparison is ordinal and case-sensitive, so "B" sorts before "a". A Nothing
        ' ConnectorName sorts first, but a Nothing item throws.
        Return String.CompareOrdinal(x.ConnectorName, y.ConnectorName)

    End Function

End Class
