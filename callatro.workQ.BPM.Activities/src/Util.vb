' Fills in placeholders in the To, CC and BCC fields of an EmailRecipients object before a
' workflow sends mail. ResolveSystemEmailAddresses replaces the quoted tokens 'WorkflowAssigner'
' and 'BindingOwner' with addresses from an IBPM HTTP service. For an external-contact binding it
' uses ResolveExternalContactEmailAddress instead. ResolveEmailFromBindingAndRole sends each
' ";"-separated entry through ResolveEntries to an ISendEmail lookup. Each public method opens its
' own service client and wraps any failure in a TraceableException, and the two resolving subs
' close their client in Finally.
Imports callatro.workQ.CommonObjects
Imports callatro.Common.ServiceFactory
Imports callatro.workQ.CustomObjectsService


Friend Class Util

    Public Shared Sub ResolveSystemEmailAddresses(ByRef EmailRecipients As EmailRecipients, ByVal intAssignerID As Integer, ByVal GlobalBinding As Enums.WorkflowGlobalBinding,
                                                  ByVal ContactID() As Integer, ByVal UserID() As Integer, ByVal BusinessID() As Integer, ByVal ClientID() As Integer,
                                                  ByVal ExternalContactID As String, ByVal ExternalAppBindingID As Integer,
                                                  ByVal ApplicationSettings As Dictionary(Of String, String), ByVal dsExternalContact As DataSet,
                                                  ByVal workQEnvironment As workQEnvironment)

        Dim EmailAddress As String = ""
        ' Declared outside the Try so the Finally block can reach it even when creating the client
        ' fails.
        Dim _BPMClient As IBPM = Nothing

        Try

            ' The service address is FrameworkURL with the BPM_SERVICE path appended.
            _BPMClient = GetHTTPService(Of IBPM)(workQEnvironment.FrameworkURL + Constants.BPM_SERVICE)

            'WorkflowAssigner
            If Not String.IsNullOrEmpty(EmailRecipients.To) AndAlso EmailRecipients.To.IndexOf("'WorkflowAssigner'") <> -1 Then
                ' The assigner is always looked up as a User owner, whatever the global binding
                ' is.
                EmailAddress = _BPMClient.GetEmailAddressByIDOwner(intAssignerID, Enums.EmailAddressOwner.User, workQEnvironment)
                EmailRecipients.To = EmailRecipients.To.Replace("'WorkflowAssigner'", EmailAddress, StringComparison.OrdinalIgnoreCase)
            End If

            If Not String.IsNullOrEmpty(EmailRecipients.CC) AndAlso EmailRecipients.CC.IndexOf("'WorkflowAssigner'") <> -1 Then
                EmailAddress = _BPMClient.GetEmailAddressByIDOwner(intAssignerID, Enums.EmailAddressOwner.User, workQEnvironment)
                EmailRecipients.CC = EmailRecipients.CC.Replace("'WorkflowAssigner'", EmailAddress, StringComparison.OrdinalIgnoreCase)
            End If

            If Not String.IsNullOrEmpty(EmailRecipients.BCC) AndAlso EmailRecipients.BCC.IndexOf("'WorkflowAssigner'") <> -1 Then
                EmailAddress = _BPMClient.GetEmailAddressByIDOwner(intAssignerID, Enums.EmailAddressOwner.User, workQEnvironment)
                EmailRecipients.BCC = EmailRecipients.BCC.Replace("'WorkflowAssigner'", EmailAddress, StringComparison.OrdinalIgnoreCase)
            End If

            'BindingOwner
            If Not String.IsNullOrEmpty(EmailRecipients.To) AndAlso EmailRecipients.To.IndexOf("'BindingOwner'") <> -1 Then
                ' Only the first element of the matching ID array is used. An empty or Nothing
                ' array throws here, and the Catch block wraps that exception.
                If GlobalBinding = Enums.WorkflowGlobalBinding.Contact Then
                    EmailAddress = _BPMClient.GetEmailAddressByIDOwner(ContactID(0), Enums.EmailAddressOwner.Contact, workQEnvironment)
                ElseIf GlobalBinding = Enums.WorkflowGlobalBinding.User Then
                    EmailAddress = _BPMClient.GetEmailAddressByIDOwner(UserID(0), Enums.EmailAddressOwner.User, workQEnvironment)
                ElseIf GlobalBinding = Enums.WorkflowGlobalBinding.Business Then
                    EmailAddress = _BPMClient.GetEmailAddressByIDOwner(BusinessID(0), Enums.EmailAddressOwner.Business, workQEnvironment)
                ElseIf GlobalBinding = Enums.WorkflowGlobalBinding.Client Then
                    EmailAddress = _BPMClient.GetEmailAddressByIDOwner(ClientID(0), Enums.EmailAddressOwner.Client, workQEnvironment)
                Else ' ExternalContact
                    ' This Else branch handles every GlobalBinding value other than the four
                    ' listed, not only external contacts. dsExternalContact is passed ByVal, so a
                    ' DataSet fetched inside the callee is not kept. When CC or BCC also holds the
                    ' token, the lookup runs again.
                    EmailAddress = ResolveExternalContactEmailAddress(ExternalContactID, ExternalAppBindingID, ApplicationSettings, dsExternalContact, workQEnvironment)
                End If
                EmailRecipients.To = EmailRecipients.To.Replace("'BindingOwner'", EmailAddress, StringComparison.OrdinalIgnoreCase)
            End If

            If Not String.IsNullOrEmpty(EmailRecipients.CC) AndAlso EmailRecipients.CC.IndexOf("'BindingOwner'") <> -1 Then
                If GlobalBinding = Enums.WorkflowGlobalBinding.Contact Then
                    EmailAddress = _BPMClient.GetEmailAddressByIDOwner(ContactID(0), Enums.EmailAddressOwner.Contact, workQEnvironment)
                ElseIf GlobalBinding = Enums.WorkflowGlobalBinding.User Then
                    EmailAddress = _BPMClient.GetEmailAddressByIDOwner(UserID(0), Enums.EmailAddressOwner.User, workQEnvironment)
                ElseIf GlobalBinding = Enums.WorkflowGlobalBinding.Business Then
                    EmailAddress = _BPMClient.GetEmailAddressByIDOwner(BusinessID(0), Enums.EmailAddressOwner.Business, workQEnvironment)
                ElseIf GlobalBinding = Enums.WorkflowGlobalBinding.Client Then
                    EmailAddress = _BPMClient.GetEmailAddressByIDOwner(ClientID(0), Enums.EmailAddressOwner.Client, workQEnvironment)
                Else ' ExternalContact
                    EmailAddress = ResolveExternalContactEmailAddress(ExternalContactID, ExternalAppBindingID, ApplicationSettings, dsExternalContact, workQEnvironment)
                End If
                EmailRecipients.CC = EmailRecipients.CC.Replace("'BindingOwner'", EmailAddress, StringComparison.OrdinalIgnoreCase)
            End If

            If Not String.IsNullOrEmpty(EmailRecipients.BCC) AndAlso EmailRecipients.BCC.IndexOf("'BindingOwner'") <> -1 Then
                If GlobalBinding = Enums.WorkflowGlobalBinding.Contact Then
                    EmailAddress = _BPMClient.GetEmailAddressByIDOwner(ContactID(0), Enums.EmailAddressOwner.Contact, workQEnvironment)
                ElseIf GlobalBinding = Enums.WorkflowGlobalBinding.User Then
                    EmailAddress = _BPMClient.GetEmailAddressByIDOwner(UserID(0), Enums.EmailAddressOwner.User, workQEnvironment)
                ElseIf GlobalBinding = Enums.WorkflowGlobalBinding.Business Then
                    EmailAddress = _BPMClient.GetEmailAddressByIDOwner(BusinessID(0), Enums.EmailAddressOwner.Business, workQEnvironment)
                ElseIf GlobalBinding = Enums.WorkflowGlobalBinding.Client Then
                    EmailAddress = _BPMClient.GetEmailAddressByIDOwner(ClientID(0), Enums.EmailAddressOwner.Client, workQEnvironment)
                Else ' ExternalContact
                    EmailAddress = ResolveExternalContactEmailAddress(ExternalContactID, ExternalAppBindingID, ApplicationSettings, dsExternalContact, workQEnvironment)
                End If
                EmailRecipients.BCC = EmailRecipients.BCC.Replace("'BindingOwner'", EmailAddress, StringComparison.OrdinalIgnoreCase)
            End If

        Catch ex As Exception
            ' Any failure, including a failed lookup or a bad array index, reaches the caller as a
            ' TraceableException that carries the class and method names.
            Throw New TraceableException(ex, workQEnvironment, "Util", "ResolveSystemEmailAddresses")

        Finally
            Close(_BPMClient)

        End Try

    End Sub

    ''' <summary>
    ''' Unlike ResolveSystemEmailAddresses, this method works on every entry of each field rather
    ''' than on fixed tokens. It passes each entry with GBinding and intOwnerID to the ISendEmail
    ''' lookup and writes the joined results back to To, CC and BCC.
    ''' </summary>
    Public Shared Sub ResolveEmailFromBindingAndRole(emailRecipient As EmailRecipients, ByVal GBinding As Integer, ByVal intOwnerID As Integer, workQEnvironment As workQEnvironment)

        Dim _SendEmail As ISendEmail = Nothing

        Try
            _SendEmail = GetHTTPService(Of ISendEmail)(workQEnvironment.FrameworkURL + Constants.SENDEMAIL_SERVICE)

            ' Each field is split once, each entry is resolved on its own, and the field is
            ' rebuilt from the entries.
            If Not String.IsNullOrEmpty(emailRecipient.To) Then
                emailRecipient.To = ResolveEntries(emailRecipient.To, _SendEmail, GBinding, intOwnerID, workQEnvironment)
            End If

            If Not String.IsNullOrEmpty(emailRecipient.CC) Then
                emailRecipient.CC = ResolveEntries(emailRecipient.CC, _SendEmail, GBinding, intOwnerID, workQEnvironment)
            End If

            If Not String.IsNullOrEmpty(emailRecipient.BCC) Then
                emailRecipient.BCC = ResolveEntries(emailRecipient.BCC, _SendEmail, GBinding, intOwnerID, workQEnvironment)
            End If

        Catch ex As Exception
            Throw New TraceableException(ex, workQEnvironment, "Util", "ResolveEmailFromBindingAndRole")

        Finally
            Close(_SendEmail)

        End Try
    End Sub

    ''' <summary>
    ''' Each non-blank entry of a ";"-separated field goes to the binding-and-role lookup, with any
    ''' surrounding spaces still attached, and the returned value takes the place of that entry alone.
    ''' </summary>
    Private Shared Function ResolveEntries(ByVal strField As String, ByVal SendEmail As ISendEmail, ByVal GBinding As Integer, ByVal intOwnerID As Integer, workQEnvironment As workQEnvironment) As String
        ' Splitting on ";" keeps empty and blank pieces. For example, "Manager; ;Admin" gives
        ' "Manager", " " and "Admin".
        Dim _Entries() As String = strField.Split(";"c)
        For i As Integer = 0 To _Entries.Length - 1
            ' Only spaces are stripped for this test, so an entry holding just a tab still counts
            ' as non-blank and is sent to the lookup. Blank entries are left unchanged, so
            ' "Manager; ;Admin" rejoins as the first result, " ", and the second result.
            If Not String.IsNullOrEmpty(_Entries(i).Replace(" ", "")) Then
                _Entries(i) = SendEmail.ExecProcGetEmailFromBindingAndRole(GBinding, intOwnerID, _Entries(i), workQEnvironment)
            End If
        Next
        ' Rejoining with ";" keeps the entry count and order, including blank and empty entries.
        Return String.Join(";", _Entries)
    End Function

    ''' <summary>
    ''' Returns an address from the first row of the supplied DataSet when there is one. Otherwise
    ''' it fetches the contact through a configured web service, and if neither works it falls back
    ''' to a default address.
    ''' </summary>
    Public Shared Function ResolveExternalContactEmailAddress(ByVal ExternalContactID As String, ByVal ExternalAppBindingID As Integer,
                                                              ByVal ApplicationSettings As Dictionary(Of String, String), ByVal dsExternalContact As DataSet,
                                                              ByVal workQEnvironment As workQEnvironment) As String

        Dim EmailAddress As String = ""

        Try
            Dim oResp As Object = Nothing

            ' With no ExternalContactID, oResp stays Nothing and the default address is returned
            ' even when dsExternalContact is supplied.
            If Not String.IsNullOrEmpty(ExternalContactID) Then
                If dsExternalContact Is Nothing Then
                    ' Only the first row of the first table is read for the connection parameters.
                    ' An empty result throws, and the Catch block wraps it.
                    Dim ds = CustomObjectsDBProviders.ExecProcGetExternalAppConnectionParamsByOwnerObject("ExternalContact", workQEnvironment)
                    'Call webservice to verify
                    Dim filter = New Filter()
                    ' The filter's field name is taken from the BindingDescription column, and
                    ' ExternalAppBindingID is compared against it as text.
                    filter.Params.Enforce(ds.Tables(0)(0)("BindingDescription"), KeyOpValuePair.Operators.Equals, ExternalAppBindingID, KeyOpValuePair.AvailableDataTypes.Text)
                    filter.Params.Enforce("ExternalContactID", KeyOpValuePair.Operators.Equals, ExternalContactID, KeyOpValuePair.AvailableDataTypes.Text)

                    Dim url As String = ds.Tables(0)(0)("WebserviceURL")
                    Dim MethodName As String = ds.Tables(0)(0)("ServiceMethodName")
                    ' The Filter type is passed so the call can handle the filter argument.
                    ' Whatever comes back is checked below before use.
                    Dim responseArr = ExecuteWebServiceCall(url, MethodName, {GetType(Filter)}, filter, workQEnvironment)
                    oResp = responseArr
                Else
                    oResp = dsExternalContact
                End If
            End If

            ' A response is used only if it is a DataSet with at least one table, and its first
            ' table has at least one row and an Email column. For example, a DataSet with no
            ' tables falls back to the default address.
            If oResp IsNot Nothing AndAlso TypeOf oResp Is DataSet AndAlso CType(oResp, DataSet).Tables.Count > 0 AndAlso CType(oResp, DataSet).Tables(0).Rows.Count > 0 AndAlso CType(oResp, DataSet).Tables(0).Columns.Contains("Email") Then
                ' Assigning to the ByVal parameter changes only the local reference, so the
                ' caller's variable does not receive the fetched DataSet.
                dsExternalContact = CType(oResp, DataSet)
                ' Only the first row's Email value is used, even if the table holds several
                ' contacts.
                EmailAddress = dsExternalContact.Tables(0)(0)("Email")
            Else
                ' The fallback order is the DefaultExternalContactEmail setting first, then the
                ' fixed address. A Nothing ApplicationSettings throws here, and the exception is
                ' wrapped.
                If ApplicationSettings.ContainsKey("DefaultExternalContactEmail") Then
                    EmailAddress = ApplicationSettings("DefaultExternalContactEmail")
                Else
                    EmailAddress = "support@helpdesk.example"
                End If
            End If

        Catch ex As Exception
            ' Lookup, web service and conversion failures all surface as a TraceableException
            ' rather than as the default address.
            Throw New TraceableException(ex, workQEnvironment, "Util", "ResolveExternalAppEmailAddress")
        End Try

        Return EmailAddress
    End Function

End Class
