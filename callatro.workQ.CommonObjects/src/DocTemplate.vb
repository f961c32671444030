Imports System.Runtime.Serialization

''' <summary>A document template (Template_Master row) as the documents service opens and saves it.</summary>
<DataContract()> _
Public Class DocTemplate
    <DataMember()> Public Property Template_ID As Integer
    <DataMember()> Public Property TemplateName As String
    <DataMember()> Public Property DocumentType As Enums.DocumentType
    <DataMember()> Public Property TemplateFile As Byte()
End Class
