Partial Class AddressSTDS

    Partial Class Address_TypeRow

    End Class

    Partial Class CountryRow

    End Class

End Class
