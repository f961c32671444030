' Extension helpers used across the program: filtering and ID extraction over DataTables whose
' rows carry a KeyOpValueList XML cell, compact date stamps and UTC-style strings, a string
' packing of DataSets, close, abort and state helpers for WCF client channels, and a Replace that
' takes a StringComparison. ToEscapedString and LoadFromEscapedString are a pair, since string
' cells are Base64-encoded and the XML entity-escaped in between. Validate uses the channel
' helpers to call the licence service and rebuild its faults as typed FaultExceptions. Many
' methods rethrow failures as a TraceableException naming the module and method.
Imports System.Runtime.CompilerServices
Imports System.IO
Imports System.IO.Compression
Imports System.Xml
Imports System.ServiceModel
Imports System.Security.Authentication
Imports System.ServiceModel.Channels

Public Module Extensions


    ''' <summary>
    ''' Keeps the rows whose XML cell, loaded into a KeyOpValueList, has a parameter named
    ''' strIDColumnName whose value exactly equals one of strIDColumnValues, so "7" does not match
    ''' "07". Rows without that parameter are skipped, and row order is kept.
    ''' </summary>
    <Extension()> _
    Public Function [Select](ByVal dtTable As DataTable, ByVal strXMLColumnName As String, ByVal strIDColumnName As String, ByVal strIDColumnValues As String()) As DataRow()
        Dim lstAnswers As List(Of DataRow) = Nothing
        Try
            lstAnswers = New List(Of DataRow)(dtTable.Rows.Count)

            For Each drwItem As DataRow In dtTable.Rows
                Dim opvlList As New KeyOpValueList
                opvlList.LoadFromXml(CStr(drwItem(strXMLColumnName)))
                If opvlList.Contains(strIDColumnName) Then
                    Dim strIDColumnValue As String = opvlList.GetParamByName(strIDColumnName).ParamValue
                    If strIDColumnValues.Contains(strIDColumnValue) Then
                        lstAnswers.Add(drwItem)
                    End If
                End If
            Next
        Catch ex As Exception
            Throw New TraceableException(ex, "Extensions", "Select")
        End Try
        Return lstAnswers.ToArray
    End Function

    ''' <summary>
    ''' Collects distinct integer IDs in first-seen order, so IDs 5, 3, 5 give [5, 3], returned as a
    ''' List(Of Integer) typed as Object. Without strCustomFieldsColName the IDs come from the ID
    ''' column, the first column when no name is given; with it, strIDColumnName names a parameter
    ''' inside each row's XML cell, and DBNull or empty cells are skipped.
    ''' </summary>
    <Extension()> _
    Public Function GetUniqueIDList(ByVal dtTable As DataTable, Optional ByVal strIDColumnName As String = "", Optional ByVal strCustomFieldsColName As String = "") As Object
        Dim lstAnswers As List(Of Integer) = Nothing
        Try

            Dim colID As DataColumn
            'Get the ID column if one is not passed
            If String.IsNullOrEmpty(strIDColumnName) Then
                colID = dtTable.Columns(0)
            Else
                colID = dtTable.Columns(strIDColumnName)
            End If

            lstAnswers = New List(Of Integer)(dtTable.Rows.Count)
            If String.IsNullOrEmpty(strCustomFieldsColName) Then
                For Each drwItem As DataRow In dtTable.Rows
                    ' List.Contains scans the whole list for every row, so the cost grows with the
                    ' square of the number of distinct IDs.
                    If Not lstAnswers.Contains(CInt(drwItem(colID))) Then
                        lstAnswers.Add(CInt(drwItem(colID)))
                    End If
                Next
            Else
                For Each drwItem As DataRow In dtTable.Rows
                    If Not drwItem(strCustomFieldsColName) Is DBNull.Value AndAlso Not String.IsNullOrEmpty(CStr(drwItem(strCustomFieldsColName))) Then
                        Dim opvlList As New KeyOpValueList
                        opvlList.LoadFromXml(CStr(drwItem(strCustomFieldsColName)))
                        If opvlList.Contains(strIDColumnName) Then
                            ' A non-numeric value makes CInt throw, which ends the whole call
                            ' through the catch below.
                            Dim intIDColumnValue As Integer = CInt(opvlList.GetParamByName(strIDColumnName).ParamValue)
                            If Not lstAnswers.Contains(intIDColumnValue) Then
                                lstAnswers.Add(intIDColumnValue)
                            End If
                        End If
                    End If
                Next
            End If

        Catch ex As Exception
            Throw New TraceableException(ex, "Extensions", "GetUniqueIDList")
        End Try
        Return lstAnswers
    End Function

    ''' <summary>
    ''' Joins year, two-digit month and two-digit day, so month 3 and day 5 add "0305".
    ''' </summary>
    <Extension()> _
    Public Function ToJulian(ByVal dteDate As Date) As String
        Dim strAnswer As String = ""
        Try
            ' The year is not padded, so only four-digit years give a fixed eight-character stamp.
            strAnswer = dteDate.Year & dteDate.Month.ToString("00") & dteDate.Day.ToString("00")
        Catch ex As Exception
            Throw ex
        End Try
        Return strAnswer
    End Function

    ''' <summary>
    ''' Appends "_" and then the 24-hour hour, minute and second, each in two digits.
    ''' </summary>
    <Extension()> _
    Public Function ToJulianWithTime(ByVal dteDate As Date) As String
        Dim strAnswer As String = ""
        Try
            ' Example: 2:07:09 PM gives the date stamp followed by "_140709".
            strAnswer = dteDate.ToJulian & "_" & dteDate.Hour.ToString("00") & dteDate.Minute.ToString("00") & dteDate.Second.ToString("00")
        Catch ex As Exception
            Throw ex
        End Try
        Return strAnswer

    End Function


    ''' <summary>
    ''' UTF-8 encoding keeps every character, so the text survives a round trip through
    ''' FromBase64.
    ''' </summary>
    Private Function ToBase64(ByVal strInput As String) As String
        Dim utf8 As New System.Text.UTF8Encoding()
        Dim bytBuffer As Byte() = utf8.GetBytes(strInput)
        Return Convert.ToBase64String(bytBuffer, 0, bytBuffer.Length)
    End Function
    ''' <summary>
    ''' Convert.FromBase64String throws FormatException on text that is not Base64.
    ''' </summary>
    Private Function FromBase64(ByVal strInput As String) As String
        Dim bytBuffer As Byte() = Convert.FromBase64String(strInput)
        Dim utf8 As New System.Text.UTF8Encoding()
        Return utf8.GetString(bytBuffer, 0, bytBuffer.Length)
    End Function
    ''' <summary>
    ''' Works on a Copy, so the caller's DataSet keeps its plain values. Non-null String cells are
    ''' Base64-encoded, the XML is written in the given mode, and SecurityElement.Escape turns &lt;,
    ''' &gt;, &amp;, " and ' into entities. A null DataSet gives "".
    ''' </summary>
    <Extension()> _
    Public Function ToEscapedString(ByVal dsDataSet As DataSet, Optional ByVal mode As XmlWriteMode = XmlWriteMode.IgnoreSchema) As String
        Dim strAnswer As String = ""
        Try
            If Not dsDataSet Is Nothing Then

                Dim dsClone As DataSet = dsDataSet.Copy()
                For Each tblClone As DataTable In dsClone.Tables
                    For Each rowClone As DataRow In tblClone.Rows
                        'Convert each of the column values to base64 string for escaping
                        For Each colClone As DataColumn In tblClone.Columns
                            If colClone.DataType Is GetType(String) AndAlso rowClone.Item(colClone) IsNot DBNull.Value Then
                                rowClone.Item(colClone) = ToBase64(CStr(rowClone.Item(colClone)))
                            End If
                        Next
                    Next
                Next

                ' AcceptChanges leaves no pending edits, so a DiffGram mode writes only the
                ' encoded values.
                dsClone.AcceptChanges()

                Dim sb As New System.Text.StringBuilder()
                Dim stw As New StringWriter(sb)
                dsClone.WriteXml(stw, mode)
                stw.Flush()
                stw.Close()
                stw.Dispose()

                strAnswer = System.Security.SecurityElement.Escape(sb.ToString())

            Else
                strAnswer = ""
            End If
        Catch ex As Exception
            Throw New TraceableException(ex, "Extensions", "ToEscapedString")
        End Try
        Return strAnswer
    End Function
    ''' <summary>
    ''' Reads text made by ToEscapedString into the DataSet, then Base64-decodes every non-null
    ''' String cell. Null or empty text leaves the DataSet untouched.
    ''' </summary>
    <Extension()> _
    Public Sub LoadFromEscapedString(ByVal dsDataSet As DataSet, ByVal strEscapedXmlString As String)
        If dsDataSet Is Nothing Then dsDataSet = New DataSet
        Try
            If Not String.IsNullOrEmpty(strEscapedXmlString) Then

                ' &amp; is decoded last because Escape encoded & first: text "&lt;" was written as
                ' "&amp;lt;", and decoding &amp; earlier would turn it into "<".
                Dim unescapedXml As String = strEscapedXmlString.Replace("&apos;", "'").Replace("&quot;", """").Replace("&gt;", ">").Replace("&lt;", "<").Replace("&amp;", "&")

                dsDataSet.ReadXml(New StringReader(unescapedXml), XmlReadMode.ReadSchema)

                'Convert the base 64 strings back to the original un-encrypted string
                For Each tblItem As DataTable In dsDataSet.Tables
                    For Each rowItem As DataRow In tblItem.Rows
                        For Each colClone As DataColumn In tblItem.Columns
                            If colClone.DataType Is GetType(String) AndAlso rowItem.Item(colClone) IsNot DBNull.Value Then
                                rowItem.Item(colClone) = FromBase64(CStr(rowItem.Item(colClone)))
                            End If
                        Next
                    Next
                Next

                dsDataSet.AcceptChanges()
            End If
        Catch ex As Exception
            Throw New TraceableException(ex, "Extensions", "LoadFromEscapedString")
        End Try
    End Sub

    ''' <summary>
    ''' Only objects that are also IClientChannel are closed; others are ignored. If Close throws,
    ''' Abort tears the channel down instead.
    ''' </summary>
    <Extension()> _
    Public Sub Close(ByVal obj As IContractBase)
        Dim comm As IClientChannel = Nothing
        Try
            comm = TryCast(obj, IClientChannel)
            If comm IsNot Nothing Then
                comm.Close()
            End If
        Catch ex As Exception
            comm.Abort()
        End Try
    End Sub

    <Extension()> _
    Public Sub Abort(ByVal obj As IContractBase)
        Try
            Dim comm As IClientChannel = TryCast(obj, IClientChannel)
            If comm IsNot Nothing Then
                comm.Abort()
            End If
        Catch ex As Exception
            Throw New TraceableException(ex, "Extensions", "Abort")
        End Try
    End Sub

    ''' <summary>
    ''' Unlike Close and Abort this uses DirectCast, so an object that is not an IClientChannel
    ''' throws.
    ''' </summary>
    <Extension()> _
    Public Function GetState(ByVal obj As IContractBase) As CommunicationState
        Try
            Dim comm As IClientChannel = DirectCast(obj, IClientChannel)
            Return comm.State
        Catch ex As Exception
            Throw New TraceableException(ex, "Extensions", "Close")
        End Try
    End Function
    ''' <summary>
    ''' On success the service's returned environment replaces the caller's, hence ByRef. Faults
    ''' whose detail is AuthenticationException or ExceptionDetail are rethrown as typed
    ''' FaultExceptions; a fault with no detail, or another detail, is not rethrown, and
    ''' wQEnvironment stays as passed.
    ''' </summary>
    <Extension()> _
    <DebuggerNonUserCode()> _
    Public Sub Validate(ByRef wQEnvironment As workQEnvironment)
        Dim svcLicensing As ILicence = Nothing
        Try
            svcLicensing = callatro.Common.ServiceFactory.GetHTTPService(Of ILicence)(Constants.LICENCE_SERVICE_URL(False))
            wQEnvironment = svcLicensing.ValidateSession(wQEnvironment)
            Extensions.Close(svcLicensing)
        Catch ex As FaultException
            If svcLicensing IsNot Nothing AndAlso GetState(svcLicensing) <> CommunicationState.Closed Then
                Extensions.Close(svcLicensing)
            End If

            'Get the method that was called
            Dim fltCreateMessage As MessageFault = ex.CreateMessageFault()
            If fltCreateMessage.HasDetail Then

                ' The detail's root element name decides which typed fault is rebuilt from the
                ' untyped one caught here.
                Dim reader As XmlReader = fltCreateMessage.GetReaderAtDetailContents()
                reader.MoveToContent()
                Select Case reader.Name
                    Case "AuthenticationException"
                        Throw New FaultException(Of AuthenticationException)(fltCreateMessage.GetDetail(Of AuthenticationException)(), "User session has expired")
                    Case "ExceptionDetail"
                        Throw New FaultException(Of ExceptionDetail)(fltCreateMessage.GetDetail(Of ExceptionDetail)(), "User session has expired (ED)")
                End Select

            End If
        Catch ex As AuthenticationException
            If svcLicensing IsNot Nothing AndAlso GetState(svcLicensing) <> CommunicationState.Closed Then
                Extensions.Close(svcLicensing)
            End If
            Throw New FaultException(Of AuthenticationException)(ex, "User session has expired")
        Catch ex As Exception
            If svcLicensing IsNot Nothing AndAlso GetState(svcLicensing) <> CommunicationState.Closed Then
                Extensions.Close(svcLicensing)
            End If
            Throw New TraceableException(ex, "Extensions", "Validate")
        End Try
    End Sub


    ''' <summary>
    ''' Date columns set to Unspecified are serialized without a time-zone offset, so a reader in
    ''' another zone does not shift them.
    ''' </summary>
    <Extension()> _
    Public Sub ChangeMode(ByRef dsTemp As DataSet)

        If dsTemp Is Nothing Then Exit Sub

        For i As Integer = 0 To dsTemp.Tables.Count - 1
            For x As Integer = 0 To dsTemp.Tables(i).Columns.Count - 1
                If dsTemp.Tables(i).Columns(x).DataType Is GetType(Date) Then
                    dsTemp.Tables(i).Columns(x).DateTimeMode = DataSetDateTime.Unspecified
                End If
            Next
        Next

    End Sub


    ''' <summary>
    ''' Scans left to right for non-overlapping matches. Null strBase gives Nothing; a null or empty
    ''' strOldValue returns strBase, as IndexOf would match an empty string at every position
    ''' forever. With OrdinalIgnoreCase, "aXbx", "x", "-" matches at 1 and 3 and gives "a-b-".
    ''' </summary>
    <Extension()> _
    Public Function Replace(ByVal strBase As String, ByVal strOldValue As String, ByVal strNewValue As String, Optional ByVal comparisonType As StringComparison = StringComparison.Ordinal) As String

        If strBase Is Nothing Then
            Return Nothing
        End If

        If String.IsNullOrEmpty(strOldValue) Then
            Return strBase
        End If

        Dim index As Integer
        Dim startIndex As Integer
        Dim oldValueLength As Integer

        Dim builder As New Text.StringBuilder()

        oldValueLength = strOldValue.Length

        index = -1
        startIndex = 0

        Do
            index = strBase.IndexOf(strOldValue, startIndex, comparisonType)
            If index < 0 Then
                builder.Append(strBase, startIndex, strBase.Length - startIndex)
                Exit Do
            End If
            builder.Append(strBase, startIndex, index - startIndex)
            builder.Append(strNewValue)
            ' Resuming after the whole match keeps matches from overlapping: "aaa" with "aa"
            ' replaced yields one replacement plus the trailing "a".
            startIndex = index + oldValueLength
        Loop

        Return builder.ToString()

    End Function

    ''' <summary>
    ''' Formats the value as given, with no conversion and no zone suffix; quoted separators stay
    ''' fixed in any culture and HH is 24-hour.
    ''' </summary>
    <Extension()> _
    Public Function FormatAsUTCString(ByVal dteDate As Date) As String
        Dim strAnswer As String = ""
        Try
            strAnswer = dteDate.ToString("yyyy'-'MM'-'dd'T'HH':'mm':'ss")
        Catch ex As Exception
            Throw New TraceableException(ex, "Extensions", "FormatAsUTCString")
        End Try
        Return strAnswer
    End Function

    ''' <summary>
    ''' ToUniversalTime treats Local and Unspecified values as local time, so 10:00 local in a zone
    ''' two hours ahead of UTC is written as 08:00.
    ''' </summary>
    <Extension()> _
    Public Function ToUTCString(ByVal dteDate As Date) As String
        Dim strAnswer As String = ""
        Try
            strAnswer = FormatAsUTCString(dteDate.ToUniversalTime)
        Catch ex As Exception
            Throw New TraceableException(ex, "Extensions", "FormatAsUTCString")
        End Try
        Return strAnswer
    End Function

    ''' <summary>
    ''' The result comes only from parsing strUTCDate with CDate under the current culture, with no
    ''' conversion from UTC to local time.
    ''' </summary>
    <Extension()> _
    Public Function LoadFromUTC(ByVal dteDate As Date, ByVal strUTCDate As String) As Date
        Dim dteAnswer As Date = Nothing
        Try
            dteAnswer = CDate(strUTCDate)
        Catch ex As Exception
            Throw New TraceableException(ex, "Extensions", "LoadFromUTC")
        End Try
        Return dteAnswer
    End Function


End Module
