Partial Class ContactViewSTDS
End Class
