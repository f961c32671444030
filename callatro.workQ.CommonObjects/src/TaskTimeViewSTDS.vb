Partial Class TaskTimeViewSTDS
End Class
