#Region "Public Enumerations"

#End Region
