''' <summary>
''' Pairs a list of custom object fields, created empty rather than Nothing, with a raw byte array.
''' </summary>
Public Class BusinessLogicData

    Public Property Fields As New List(Of callatro.workQ.CommonObjects.CustomObjectField)
    Public Property CodeFragment As Byte()
End Class
