Imports System.Runtime.Serialization

''' <summary>Phone numbers of one owner (business, client, contact or user): description to number.</summary>
<DataContract()> _
Public Class AdornerPhoneNumberListing
    <DataMember()> Public Property Listing As New Dictionary(Of String, String)
End Class

''' <summary>E-mail addresses of one owner: description to address.</summary>
<DataContract()> _
Public Class AdornerEmailAddressListing
    <DataMember()> Public Property Listing As New Dictionary(Of String, String)
End Class

''' <summary>Postal addresses of one owner: description to address text.</summary>
<DataContract()> _
Public Class AdornerAddressListing
    <DataMember()> Public Property Listing As New Dictionary(Of String, String)
End Class
