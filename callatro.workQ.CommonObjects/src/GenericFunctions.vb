Imports System.Drawing
Imports System.IO
Imports System.Security
Imports System.Xml.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Windows.Interop
Imports System.Windows.Media.Imaging
Imports System.Windows.Forms
Imports callatro.workQ.CommonObjects.Encryption
Public Class GenericFunctions
#Region " Encyption & Decryption Methods"
    ''' <summary>
    ''' Encrypt a string text into a different string
    ''' </summary>
    ''' <param name="strPlain">Plain text going in</param>
    ''' <param name="strKey">Encryption key</param>
    ''' <param name="strIV">Initial Vector - exactly 16 characters</param>
    ''' <returns>Encrypted string</returns>
    ''' <remarks>If string can be encryped it will encrypt into a string which can be used inthe URL
    ''' However, to be safe, encrypt and then do a xmlescape</remarks>
    Public Shared Function EncryptString(strPlain As String, strKey As String, strIV As String, Optional ByVal boolEscapeUrl As Boolean = False) As String
        Dim strReturn As String = ""
        Try
            Dim objRijndael As New RijndaelEnhanced(strKey, strIV)
            'Encrypts a string parameter
            strReturn = objRijndael.Encrypt(strPlain)
            If boolEscapeUrl Then strReturn = SecurityElement.Escape(strReturn).Replace("+", "%2B").Replace("/", "%2F")
        Catch Ex As Exception
            Throw New TraceableException(Ex, "GenericFunctions", "EncryptString")
        End Try
        Return strReturn
    End Function
    ''' <summary>
    ''' Decrypt a string text into a different string
    ''' </summary>
    ''' <param name="strEncrypted">Encrypted text going in</param>
    ''' <param name="strKey">Encryption key</param>
    ''' <param name="strIV">Initial Vector - exactly 16 characters</param>
    ''' <returns>Decrypted string</returns>
    ''' <remarks>If rijndael has been escaped then pass it in to be unescaped
    ''' </remarks>
    Public Shared Function DecryptString(strEncrypted As String, strKey As String, strIV As String, Optional ByVal boolUnescapeUrl As Boolean = False) As String
        Dim strReturn As String = ""
        Try
            Dim objRijndael As New RijndaelEnhanced(strKey, strIV)
            If boolUnescapeUrl Then strEncrypted = strEncrypted.Replace("&amp;", "&").Replace("&apos;", "'").Replace("&quot;", """").Replace("&gt;", ">").Replace("&lt;", "<")
            strReturn = objRijndael.Decrypt(strEncrypted)
        Catch Ex As Exception
            Throw New TraceableException(Ex, "GenericFunctions", "DecryptString")
        End Try
        Return strReturn
    End Function
#End Region

#Region "Secure String Method"
    ''' <summary>
    ''' Creates a secure string WITHOUT displaying the string in plain text in RAM
    ''' </summary>
    ''' <param name="str"></param>
    ''' <param name="boolMakeReadOnly"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CreateSecureString(ByVal str As String, ByVal boolMakeReadOnly As Boolean) As SecureString
        Dim sstr As New SecureString
        For Each c As Char In str
            sstr.AppendChar(c)
        Next
        If boolMakeReadOnly Then sstr.MakeReadOnly()
        Return sstr
    End Function
#End Region

#Region "String Formatting Methods"
    Public Shared Function FormatStringAsHtml(ByVal strString As String, ByVal strToolTip As String) As String
        Try
            'Remove May Be invalid Characters
            strString = strString.Replace("&", "&amp;")
            strString = strString.Replace("#", "&#35;")
            strString = strString.Replace("'", "&lsquo;")
            strString = strString.Replace("!", "&#33;") 'the currently excluded "~" ISO Latin 1 Character
            strString = strString.Replace("""", "&quot;")
            strString = strString.Replace("$", "&#36;")
            strString = strString.Replace("%", "&#37;")
            strString = strString.Replace("*", "&#42;")
            strString = strString.Replace("color=&quot;&quot;", "color=""OLIVE""")
            Dim intNewLinePos As Int32 = 0
            Dim intPrevNewLinePos As Int32
            For i = 1 To GetSizeOfStringInChars(strString).Height
                intPrevNewLinePos = intNewLinePos
                intNewLinePos = strString.IndexOf(ControlChars.Lf, intNewLinePos + 1)
                If intNewLinePos - intPrevNewLinePos < GetSizeOfStringInChars(strString).Width Then
                    strString = strString.Insert(intNewLinePos - 1, "<br/>")
                    intNewLinePos += 5
                End If
            Next
            strString = "<head title=""""><span title=""" & strToolTip & """>" & strString & "</span></head>"
            Return strString
        Catch ex As Exception
            Throw New TraceableException(ex, "GenericFunctions", "FormatStringAsHtml")
        End Try
    End Function
    Public Shared Function StrippedString(ByVal strString As String, ByVal strStripChar As String, ByVal strLegalChars As String) As String
        Dim arrChars() As Char = ".,<>:?/{[}]`~!@#$%^&*()_-+=|\".ToCharArray
        Dim arrLegalChars() As Char = Nothing
        Dim strReturn As String = strString
        Dim chrItem As Char
        Try
            If strLegalChars IsNot Nothing Then arrLegalChars = strLegalChars.ToCharArray
            For Each chrItem In arrChars
                If strLegalChars Is Nothing Then
                    strReturn = strReturn.Replace(chrItem.ToString, strStripChar)
                Else
                    If Array.IndexOf(arrLegalChars, chrItem) = -1 Then
                        strReturn = strReturn.Replace(chrItem.ToString, strStripChar)
                    End If
                End If
            Next
        Catch ex As Exception
            Throw New TraceableException(ex, "GenericFunctions", "FormatStringAsHtml")
        End Try
        Return strReturn
    End Function
    Public Shared Function GetSizeOfStringInChars(ByVal strString As String) As Size
        Dim intNewLinePos As Int32
        Dim intOldNewLinePos As Int32
        Dim intMaxLineLength As Int32 = 0
        Dim intLinesInString As Int32 = 0
        Try
            intNewLinePos = strString.IndexOf(ControlChars.Lf)
            While intNewLinePos <> -1
                intOldNewLinePos = intNewLinePos
                intNewLinePos = strString.IndexOf(ControlChars.Lf, intNewLinePos + 1)
                If intNewLinePos - intOldNewLinePos > intMaxLineLength Then
                    intMaxLineLength = intNewLinePos - intOldNewLinePos
                End If
                intLinesInString += 1
            End While
            Return New Size(intMaxLineLength, intLinesInString)
        Catch ex As Exception
            Throw New TraceableException(ex, "GenericFunctions", "GetSizeOfStringInChars")
        End Try
    End Function
#End Region

#Region "Random Number Methods"
    ''' <summary>
    ''' Random number generation by min and max values
    ''' </summary>
    ''' <param name="intMinValue">Minimum possible value - INCLUSIVE</param>
    ''' <param name="intMaxValue">Maximum possible value - INCLUSIVE</param>
    ''' <returns>Integer random number in range intMinValue - intMaxValue</returns>
    ''' <remarks>Keep in mind that WHOLE NUMBERS only are returned</remarks>
    Public Shared Function GetRandomNumber(ByVal intMinValue As Int32, ByVal intMaxValue As Int32) As Int32
        Try
            Randomize()
            Return Int(((intMaxValue - intMinValue) + 1) * Rnd()) + intMinValue
        Catch Ex As Exception
            Throw New TraceableException(Ex, "GenericFunctions", "GetRandomNumber")
        End Try
    End Function
#End Region

#Region "XML Serialisation Methods"
    'XMLSerialisation and desrialisation from xml
    ''' <summary>
    ''' Serialises an object to string XML which can then be de-serialised delayed (eg. in a contact making a call-back
    ''' to a server)
    ''' </summary>
    ''' <param name="[object]">Object to serialise. MUST be an object of a known type which is either serialisabel 
    ''' "type naturally - ie no arguments required" or else should have a known list of KnownTypes () set first as a static
    ''' variable</param>
    ''' <returns>A string representing the object</returns>
    ''' <remarks>USE THIS METHOD ONLY WITH STRINGED TYPES</remarks>
    Public Shared Function SerialiseObjectToXML([object] As Object) As String
        Try
            Dim xmlSerializer As New XmlSerializer([object].GetType, "")
            Dim memStream As New MemoryStream
            Dim strReturn As String = ""
            Dim sr As StreamReader = New StreamReader(memStream)
            xmlSerializer.Serialize(memStream, [object])
            memStream.Position = 0
            strReturn = sr.ReadToEnd()
            Return strReturn
        Catch ex As Exception
            Throw New TraceableException(ex, "GenericFunctions", "SerializeObjectToXML")
        End Try
    End Function
    Public Shared Function DeSerialiseObjectFromXML(ByVal strXML As String, ByVal type As Type) As Object
        Try
            Dim xmlSerializer As New XmlSerializer(type, "")
            Dim memoryStream As New MemoryStream
            Dim [object] As Object = New Object
            Dim sw As New StreamWriter(memoryStream, System.Text.Encoding.UTF8)
            sw.Write(strXML)
            sw.Flush()
            memoryStream.Position = 0
            [object] = xmlSerializer.Deserialize(memoryStream)
            Return [object]
        Catch ex As Exception
            Throw New TraceableException(ex, "GenericFunctions", "DeSerialiseObjectFromXML")
        End Try
    End Function
    Private Shared ReadOnly _dicXmlSerialisers As New Dictionary(Of String, XmlSerializer)
    Private Shared Function GetXmlSerialiser(ByVal typSerialise As Type, ByVal arrExtraTypes() As Type) As XmlSerializer
        Dim strKey As String = typSerialise.AssemblyQualifiedName
        If arrExtraTypes IsNot Nothing Then
            For Each typExtra In arrExtraTypes
                strKey &= "|" & typExtra.AssemblyQualifiedName
            Next
        End If
        SyncLock _dicXmlSerialisers
            Dim objSerialiser As XmlSerializer = Nothing
            If Not _dicXmlSerialisers.TryGetValue(strKey, objSerialiser) Then
                objSerialiser = New XmlSerializer(typSerialise, arrExtraTypes)
                _dicXmlSerialisers.Add(strKey, objSerialiser)
            End If
            Return objSerialiser
        End SyncLock
    End Function
    Public Shared Function DeSerialiseObjectFromXML(ByVal strXML As String, ByVal type As Type, ByVal extraTypes() As Type) As Object
        Try
            Dim xmlSerializer As XmlSerializer = GetXmlSerialiser(type, extraTypes)
            Dim memoryStream As New MemoryStream
            Dim [object] As Object = New Object
            Dim sw As New StreamWriter(memoryStream, System.Text.Encoding.UTF8)
            sw.Write(strXML)
            sw.Flush()
            memoryStream.Position = 0
            [object] = xmlSerializer.Deserialize(memoryStream)
            Return [object]
        Catch ex As Exception
            Throw New TraceableException(ex, "GenericFunctions", "DeSerialiseObjectFromXML")
        End Try
    End Function
#End Region

#Region "Binary Serialisation Methods"
    ''' <summary>
    ''' Serialises an object to binary which can then be written to a SQL Database
    ''' </summary>
    ''' <param name="[object]">Object to serialise</param>
    ''' <returns>Array of binary</returns>
    ''' <remarks>Not exactly sure how useful it is to serialise an object onto a database... For
    ''' really large objects not always very useful but some situations yes.
    ''' Going back, you can deserialise the binary back into an object in a pinch
    ''' </remarks>
    Public Shared Function SerialiseObjectToBinary([object] As Object) As Byte()
        Dim bytes() As Byte = Nothing
        Try
            Dim binFormatter As BinaryFormatter
            Dim memStream As MemoryStream = New MemoryStream
            binFormatter = New BinaryFormatter()
            binFormatter.Serialize(memStream, [object])
            memStream.Flush()
            memStream.Position = 0
            ReDim bytes(memStream.Length - 1)
            Call memStream.Read(bytes, 0, memStream.Length)
            memStream.Close()
            memStream.Dispose()
            binFormatter = Nothing
        Catch ex As Exception
            Throw New TraceableException(ex, "GenericFunctions", "SerialiseObjectToBinary")
        End Try
        Return bytes
    End Function
    ''' <summary>
    ''' DeSerialises an object from binary.
    ''' </summary>
    ''' <param name="bytes"></param>
    ''' <returns>Object in its initial format</returns>
    ''' <remarks></remarks>
    Public Shared Function DeSerialiseObjectFromBinary(ByVal bytes() As Byte) As Object
        Dim [object] As Object
        Try
            Dim oAsm As [Assembly]
            Dim binFormatter As BinaryFormatter
            Dim memStream As MemoryStream = New MemoryStream(bytes)
            binFormatter = New BinaryFormatter()
            binFormatter.Binder = New ProgramTypesBinder()
            [object] = binFormatter.Deserialize(memStream)
            'Need to do a bizarre Assembly thing here to get the object to deserialise correctly
            'in the finder class
            oAsm = [Assembly].Load("callatro.workQ.CommonObjects")
            memStream.Flush()
            memStream.Close()
            memStream.Dispose()
            binFormatter = Nothing
            oAsm = Nothing
        Catch Ex As Exception
            Throw New TraceableException(Ex, "GenericFunctions", "DeSerialiseObjectFromBinary")
        End Try
        Return [object]
    End Function

    ''' <summary>
    ''' Lets the binary formatter make only this program's own types and the plain framework types
    ''' that they hold, so a stream that names any other type is refused before it is made.
    ''' </summary>
    Friend Class ProgramTypesBinder
        Inherits System.Runtime.Serialization.SerializationBinder
        Private Shared ReadOnly FrameworkTypes As String() = {"System.String", "System.Decimal", "System.DateTime", "System.TimeSpan", "System.Guid", "System.DBNull", "System.Nullable`1", "System.Version", "System.Type", "System.UnitySerializationHolder",
            "System.Collections.Generic.List`1", "System.Collections.Generic.Dictionary`2", "System.Collections.Generic.KeyValuePair`2",
            "System.Collections.Generic.GenericEqualityComparer`1", "System.Collections.Generic.ObjectEqualityComparer`1", "System.Collections.Generic.EnumEqualityComparer`1",
            "System.Data.DataSet", "System.Data.DataTable"}

        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            Dim objType As Type = Type.GetType(typeName & ", " & assemblyName, True)
            If Not IsProgramType(objType) Then Throw New System.Runtime.Serialization.SerializationException("The stored data holds a type that this program does not store: " & typeName)
            Return objType
        End Function

        Private Shared Function IsProgramType(ByVal objType As Type) As Boolean
            If objType.IsArray Then Return IsProgramType(objType.GetElementType)
            If objType.IsGenericType Then Return FrameworkTypes.Contains(objType.GetGenericTypeDefinition.FullName) AndAlso objType.GetGenericArguments.All(AddressOf IsProgramType)
            Return objType.IsPrimitive OrElse objType.IsEnum OrElse objType.Assembly.GetName.Name.StartsWith("callatro.") OrElse FrameworkTypes.Contains(objType.FullName)
        End Function
    End Class
#End Region

#Region "Generic Type Casting"
    ''' <summary>
    ''' Cast an object from one type to another
    ''' </summary>
    ''' <typeparam name="iniType">Type to cast from</typeparam>
    ''' <typeparam name="endType">Type to cast to</typeparam>
    ''' <param name="InitialObject">Initial object to convert to new type</param>
    ''' <param name="ReturnObject">New object to cast into - can be null</param>
    ''' <param name="IncludeBaseTypeProps">Should we include properties
    ''' of a base class that the initial object may be derived from?</param>
    ''' <returns>Initial object converted to returnObject (or new object if null passed)</returns>
    ''' <remarks></remarks>
    Public Shared Function QCast(Of iniType, endType)(ByVal InitialObject As iniType, ByVal ReturnObject As endType, ByVal IncludeBaseTypeProps As Boolean) As endType
        Dim intInit As Integer, intEnd As Integer
        Dim typIni_Prop As Type, typEnd_Prop As Type
        Dim arrNewValue As Array, arrOldValue As Array, intNewArray As Integer, intOldArray As Integer, typNewArrayItem As Type, typOldArrayItem As Type
        Dim dsCurrent As DataSet = Nothing, dsNew As DataSet = Nothing
        Dim dtCurrent As DataTable = Nothing, dtNew As DataTable = Nothing, dcCurrent As DataColumn
        Dim newValue As Object, oldValue As Object, newList As IList, oldList As IList, newListParamType As Type, itemType As Object
        Dim oldDict As IDictionary, newDict As IDictionary, newDictKeyType As Type, newDictValueType As Type, oldDictEntry As DictionaryEntry, addKey As Boolean, addValue As Boolean
        Try
            If ReturnObject Is Nothing Then ReturnObject = CType(System.Reflection.Assembly.GetExecutingAssembly.CreateInstance(GetType(endType).FullName), endType)
            For intInit = 0 To InitialObject.GetType().GetProperties().Length - 1
                If IncludeBaseTypeProps OrElse InitialObject.GetType().GetProperties()(intInit).DeclaringType Is InitialObject.GetType() Then
                    For intEnd = 0 To ReturnObject.GetType().GetProperties().Length - 1
                        If (InitialObject.GetType().GetProperties()(intInit).Name = ReturnObject.GetType().GetProperties()(intEnd).Name AndAlso _
                            InitialObject.GetType().GetProperties()(intInit).PropertyType.Name = ReturnObject.GetType().GetProperties()(intEnd).PropertyType.Name) And _
                            ReturnObject.GetType().GetProperties()(intEnd).CanWrite Then
                            typIni_Prop = InitialObject.GetType().GetProperties()(intInit).PropertyType
                            typEnd_Prop = ReturnObject.GetType().GetProperties()(intEnd).PropertyType
                            If (typIni_Prop Is GetType(Int32) Or typIni_Prop Is GetType(String) Or _
                                typIni_Prop Is GetType(Date) Or typIni_Prop Is GetType(Double) Or _
                                typIni_Prop Is GetType(Single) Or typIni_Prop Is GetType(Long) Or _
                                typIni_Prop Is GetType(Boolean) Or typIni_Prop Is GetType(System.Delegate)) _
                                And typIni_Prop Is ReturnObject.GetType().GetProperties()(intEnd).PropertyType Then
                                'Get primitive and primitive derived types
                                ReturnObject.GetType().GetProperties()(intEnd).SetValue(ReturnObject, InitialObject.GetType().GetProperties()(intInit).GetValue(InitialObject, Nothing), Nothing)
                            ElseIf TypeOf InitialObject.GetType().GetProperties()(intInit).GetValue(InitialObject, Nothing) Is Array Then
                                'Array
                                arrOldValue = CType(InitialObject.GetType().GetProperties()(intInit).GetValue(InitialObject, Nothing), Array)
                                intOldArray = CType(InitialObject.GetType().GetProperties()(intInit).GetValue(InitialObject, Nothing), Array).Length
                                typNewArrayItem = ReturnObject.GetType().GetProperty(InitialObject.GetType().GetProperties()(intInit).Name).PropertyType.GetElementType()

                                'Set arrNewValue
                                arrNewValue = CType(System.Array.CreateInstance(typNewArrayItem, intOldArray), Array)
                                For intNewArray = 0 To arrOldValue.Length - 1
                                    If arrOldValue(intNewArray) IsNot Nothing Then
                                        typOldArrayItem = arrOldValue(intNewArray).GetType
                                        If typOldArrayItem Is GetType(Int32) Or typOldArrayItem Is GetType(String) Or _
                                            typOldArrayItem Is GetType(Date) Or typOldArrayItem Is GetType(Double) Or _
                                            typOldArrayItem Is GetType(Single) Or typOldArrayItem Is GetType(Long) Or _
                                            typOldArrayItem Is GetType(Boolean) Or typOldArrayItem Is GetType(System.Delegate) Then
                                            arrNewValue(intNewArray) = arrOldValue(intNewArray)
                                        Else
                                            arrNewValue(intNewArray) = Activator.CreateInstance(typNewArrayItem)
                                            arrNewValue(intNewArray) = QCast(arrOldValue(intNewArray), arrNewValue(intNewArray), IncludeBaseTypeProps)
                                        End If
                                    End If
                                Next
                                ReturnObject.GetType().GetProperties()(intEnd).SetValue(ReturnObject, arrNewValue, Nothing)
                            ElseIf TypeOf InitialObject.GetType().GetProperties()(intInit).GetValue(InitialObject, Nothing) Is DataSet Then
                                dsCurrent = CType(InitialObject.GetType().GetProperties()(intInit).GetValue(InitialObject, Nothing), DataSet)
                                dsNew = CType(Activator.CreateInstance(typEnd_Prop), DataSet) 'dsNew is dataset in loop
                                If dsNew.GetType Is GetType(DataSet) Then dsNew.Merge(dsCurrent)
                                For Each itype In If(dsNew.GetType Is GetType(DataSet), New PropertyInfo() {}, dsCurrent.GetType.GetProperties)
                                    If TypeOf itype.GetValue(dsCurrent, Nothing) Is DataTable Then
                                        dtCurrent = CType(itype.GetValue(dsCurrent, Nothing), DataTable) 'dtCurrent is datatable in loop
                                        dtNew = CType(dsNew.GetType.GetProperty(itype.Name).GetValue(dsNew, Nothing), DataTable)
                                        dtNew.TableName = dtCurrent.TableName
                                        If dtNew IsNot Nothing AndAlso dtCurrent IsNot Nothing Then
                                            dtNew.Merge(dtCurrent)
                                            For Each dcCurrent In dtNew.Columns
                                                If dtCurrent.Columns(dcCurrent.ColumnName).DefaultValue IsNot Nothing AndAlso _
                                                    Not TypeOf dtCurrent.Columns(dcCurrent.ColumnName).DefaultValue Is DBNull Then
                                                    dcCurrent.DefaultValue = dtCurrent.Columns(dcCurrent.ColumnName).DefaultValue
                                                End If
                                            Next
                                        Else
                                            dtNew = dtCurrent
                                        End If
                                    End If
                                Next
                                ReturnObject.GetType().GetProperties()(intEnd).SetValue(ReturnObject, dsNew, Nothing)
                            ElseIf TypeOf InitialObject.GetType().GetProperties()(intInit).GetValue(InitialObject, Nothing) Is DataTable Then
                                dtCurrent = CType(InitialObject.GetType().GetProperties()(intInit).GetValue(InitialObject, Nothing), DataTable)
                                dtNew = New DataTable
                                dtNew.TableName = dtCurrent.TableName
                                If dtNew IsNot Nothing AndAlso dtCurrent IsNot Nothing Then
                                    dtNew.Merge(dtCurrent)
                                    For Each dcCurrent In dtNew.Columns
                                        If dtCurrent.Columns(dcCurrent.ColumnName).DefaultValue IsNot Nothing AndAlso _
                                            Not TypeOf dtCurrent.Columns(dcCurrent.ColumnName).DefaultValue Is DBNull _
                                            Then
                                            dcCurrent.DefaultValue = dtCurrent.Columns(dcCurrent.ColumnName).DefaultValue
                                        End If
                                    Next
                                Else
                                    dtNew = dtCurrent
                                End If
                                ReturnObject.GetType().GetProperties()(intEnd).SetValue(ReturnObject, dtNew, Nothing)
                            ElseIf typIni_Prop.IsGenericType Then
                                'List Or ObservableCollection
                                oldValue = InitialObject.GetType().GetProperties()(intInit).GetValue(InitialObject, Nothing)
                                newValue = Activator.CreateInstance(ReturnObject.GetType().GetProperty(InitialObject.GetType().GetProperties()(intInit).Name).PropertyType)
                                Select Case typIni_Prop.Name.Substring(0, typIni_Prop.Name.IndexOf("`"))
                                    Case "List", "IList"
                                        oldList = CType(oldValue, IList)
                                        newList = CType(newValue, IList)
                                        newListParamType = Type.GetType(typEnd_Prop.FullName.Substring(typEnd_Prop.FullName.IndexOf("`") + 4, typEnd_Prop.FullName.IndexOf("]") - typEnd_Prop.FullName.IndexOf("`") - 4))
                                        For Each itemType In oldList
                                            If itemType.GetType Is GetType(Int32) Or itemType.GetType Is GetType(String) Or _
                                            itemType.GetType Is GetType(Date) Or itemType.GetType Is GetType(Double) Or _
                                            itemType.GetType Is GetType(Single) Or itemType.GetType Is GetType(Long) Or _
                                            itemType.GetType Is GetType(Boolean) Or itemType.GetType Is GetType(System.Delegate) _
                                            Then
                                                'primitive and primitive base class - we dont need to do other shit
                                                newList.Add(itemType)
                                            Else
                                                newList.Add(QCast(itemType, Activator.CreateInstance(newListParamType), IncludeBaseTypeProps))
                                            End If
                                        Next
                                    Case "Collection", "ObservableCollection"
                                        oldList = CType(oldValue, IList)
                                        newList = CType(newValue, IList)
                                        newListParamType = Type.GetType(typEnd_Prop.FullName.Substring(typEnd_Prop.FullName.IndexOf("`") + 4, typEnd_Prop.FullName.IndexOf("]") - typEnd_Prop.FullName.IndexOf("`") - 4))
                                        For Each itemType In oldList
                                            If itemType.GetType Is GetType(Int32) Or itemType.GetType Is GetType(String) Or _
                                            itemType.GetType Is GetType(Date) Or itemType.GetType Is GetType(Double) Or _
                                            itemType.GetType Is GetType(Single) Or itemType.GetType Is GetType(Long) Or _
                                            itemType.GetType Is GetType(Boolean) Or itemType.GetType Is GetType(System.Delegate) _
                                            Then
                                                'primitive and primitive base class - we don't need to do no other shit
                                                newList.Add(itemType)
                                            Else
                                                newList.Add(QCast(itemType, Activator.CreateInstance(newListParamType), IncludeBaseTypeProps))
                                            End If
                                        Next
                                    Case "Dictionary", "KeyValuePair"
                                        oldDict = CType(oldValue, IDictionary)
                                        newDict = CType(newValue, IDictionary)
                                        newDictKeyType = Type.GetType(typEnd_Prop.FullName.Substring(typEnd_Prop.FullName.IndexOf("`") + 4, typEnd_Prop.FullName.IndexOf("]") - typEnd_Prop.FullName.IndexOf("`") - 4))
                                        newDictValueType = Type.GetType(typEnd_Prop.FullName.Substring(typEnd_Prop.FullName.IndexOf(typEnd_Prop.FullName.Substring(typEnd_Prop.FullName.IndexOf("`") + 4, typEnd_Prop.FullName.IndexOf("]") - typEnd_Prop.FullName.IndexOf("`") - 4))).Substring(typEnd_Prop.FullName.Substring(typEnd_Prop.FullName.IndexOf(typEnd_Prop.FullName.Substring(typEnd_Prop.FullName.IndexOf("`") + 4, typEnd_Prop.FullName.IndexOf("]") - typEnd_Prop.FullName.IndexOf("`") - 4))).IndexOf("],[") + 3).Replace("]]", ""))
                                        For Each oldDictEntry In oldDict
                                            addKey = newDictKeyType Is GetType(Int32) Or newDictKeyType Is GetType(String) Or _
                                                newDictKeyType Is GetType(Date) Or newDictKeyType Is GetType(Double) Or _
                                                newDictKeyType Is GetType(Single) Or newDictKeyType Is GetType(Long) Or _
                                                newDictKeyType Is GetType(Boolean) Or newDictKeyType Is GetType(System.Delegate)
                                            addValue = newDictValueType Is GetType(Int32) Or newDictValueType Is GetType(String) Or _
                                                newDictValueType Is GetType(Date) Or newDictValueType Is GetType(Double) Or _
                                                newDictValueType Is GetType(Single) Or newDictValueType Is GetType(Long) Or _
                                                newDictValueType Is GetType(Boolean) Or newDictValueType Is GetType(System.Delegate)
                                            If addKey And addValue Then
                                                newDict.Add(oldDictEntry.Key, oldDictEntry.Value)
                                            ElseIf addKey And Not addValue Then
                                                newDict.Add(oldDictEntry.Key, QCast(oldDictEntry.Value, Activator.CreateInstance(newDictValueType), IncludeBaseTypeProps))
                                            ElseIf Not addKey And addValue Then
                                                newDict.Add(QCast(oldDictEntry.Key, Activator.CreateInstance(newDictKeyType), IncludeBaseTypeProps), oldDictEntry.Value)
                                            Else
                                                newDict.Add(QCast(oldDictEntry.Key, Activator.CreateInstance(newDictKeyType), IncludeBaseTypeProps), QCast(oldDictEntry.Value, Activator.CreateInstance(newDictValueType), IncludeBaseTypeProps))
                                            End If
                                        Next
                                    Case "Nullable"
                                        If typIni_Prop Is typEnd_Prop Then newValue = oldValue
                                End Select
                                ReturnObject.GetType().GetProperties()(intEnd).SetValue(ReturnObject, newValue, Nothing)
                            ElseIf InitialObject.GetType.GetProperties()(intInit).GetValue(InitialObject, Nothing) Is Nothing Then
                                ReturnObject.GetType().GetProperties()(intEnd).SetValue(ReturnObject, Nothing, Nothing)
                            Else
                                'Custom Type
                                ReturnObject.GetType().GetProperties()(intEnd).SetValue(ReturnObject, _
                                    QCast(InitialObject.GetType.GetProperties()(intInit).GetValue(InitialObject, Nothing), ReturnObject.GetType.GetProperties()(intEnd).GetValue(ReturnObject, Nothing), IncludeBaseTypeProps), Nothing)
                            End If
                        End If
                    Next intEnd
                End If
            Next intInit
            Return ReturnObject
        Catch ex As Exception
            Throw New TraceableException(ex, "GenericFunctions", "QCast")
        End Try
    End Function
#End Region

#Region " WPF Cursor Shtuff "
    Public Shared Function CreateWPFCursor(ByVal cursorBitmap As Bitmap) As System.Windows.Input.Cursor
        Try
            ' To myself, after nearly killing myself trying to find a way to set the cursor of a WPF Window NOT using clunky DLL imports or
            ' reflection (or both!) I finally came across this gem purely by accident whilst looking for something else. So for that reason
            ' I am seriously commenting this code so I don't forget it - you may wanna hate yourself for once...

            ' WPF Cursor classes do not expose constructors, only statics for loading cursor files (PresentationCore.Cursors.) ... nice.
            ' The cursor is natively stored as an icon in Windows, convieniently the only way to generate an icon from most classes
            ' save probably from a bitmap is the GetHicon method which is native and returns a typical Win32 HCursor/HCON?
            ' To top it off, Win32 cursors are *super sensitive*. So don't put a large string of textual icons in. Actually, if you
            ' arbitrarily draw a string using GDI you better make sure you've owned the icon internal to the bitmap (the MSDN help 
            ' contains a nasty little core that might be helpful to you).. The WPF cursor class does not accept the icon object generated
            ' from the bitmap directly - it requires the actual handle which it will manually destroy for you.
            ' Last, because of these above facts, the WPF sets an internal internalWidth property in Cursor of 32 px. Any larger and you 
            ' fall into the same Cursor Creation Permission denied exception as before. By that route you'll find yourself trying to
            ' examine the Cursor classes own internal methods and re-writing them.. a HUGE job.
            ' The cursor is strict 32 x 32 - adjust your bitmap accordingly!

            ' And so here we are.. finally. Microsoft, wtf?

            'http://books.google.com.au/books?id=_1QwKLaPAS8C&pg=PA305&lpg=PA305&dq=current+cursorcreate+permission+denied&source=bl&ots=pdLd8NeCFV&sig=_xiirWeE-XsS225ha6LSodUQIiQ&hl=en&ei=2AztTKq0HpOCtwOZu5mRAQ&sa=X&oi=book_result&ct=result&resnum=12&ved=0CHAQ6AEwCw#v=onepage&q&f=false


            ' Convert bitmap to icon first.
            Dim cursorWrapper = New WPFCursorFromFormsBitmap(cursorBitmap)


            ' Create a Cursor object that takes ownership of the cursor handle.
            Return CursorInteropHelper.Create(cursorWrapper) ' Built directly on the architecture. Neat, huh?
        Catch ex As Exception
            Throw New TraceableException(ex, "GenericFunctions", "CreateWPFCursor")
        End Try
    End Function
    Public Shared Function CreateWPFCursor(ByVal element As System.Windows.UIElement, ByVal useRectangle As Rectangle, ByVal effect As System.Windows.DragDropEffects)
        Try
            'From http://msdn.microsoft.com/en-us/library/ms753967.aspx
            ' Measure the UIElement, giving it infinite space in which to lay itself out.
            element.Measure(New System.Windows.Size(Double.PositiveInfinity, Double.PositiveInfinity))

            ' Arrange the UIElement, forcing layout of its visual tree.
            element.Arrange(New System.Windows.Rect(0, 0, element.DesiredSize.Width, element.DesiredSize.Height))

            ' Now that the visual tree is laid out, create a bitmap from it and render it.
            Dim renderTargetBitmap = New System.Windows.Media.Imaging.RenderTargetBitmap(CType(Fix(element.DesiredSize.Width), Integer), CType(Fix(element.DesiredSize.Height), Integer), 96, 96, System.Windows.Media.PixelFormats.Pbgra32)
            ' forces the bitmap to be drawn
            renderTargetBitmap.Render(element)
            Dim encoder As New System.Windows.Media.Imaging.PngBitmapEncoder()
            encoder.Frames.Add(System.Windows.Media.Imaging.BitmapFrame.Create(renderTargetBitmap))
            Dim ms = New MemoryStream
            encoder.Save(ms)
            Dim streamBitmap As Bitmap = New Bitmap(ms)
            Dim colorBitmap As Bitmap = New Bitmap(streamBitmap)
            streamBitmap.Dispose()
            ms.Close()
            ms.Dispose()
            If useRectangle <> Nothing Then
                Dim fullBitmap As Bitmap = colorBitmap
                colorBitmap = colorBitmap.Clone(useRectangle, colorBitmap.PixelFormat)
                fullBitmap.Dispose()
            End If
            Dim gdiBitmap As Bitmap = New Bitmap(((colorBitmap.Width * 2) + 5), ((colorBitmap.Height * 2) + 5), colorBitmap.PixelFormat)
            Dim gdiCanvas = Graphics.FromImage(colorBitmap)
            gdiCanvas.DrawRectangle(Pens.Black, 0, 0, colorBitmap.Width - 3, colorBitmap.Height - 3)
            gdiCanvas.Dispose()
            Dim gdiDrawing As Graphics = Graphics.FromImage(gdiBitmap)
            gdiDrawing.DrawImage(colorBitmap, CSng(gdiBitmap.Width / 2 + 5), CSng(gdiBitmap.Height / 2 + 5), colorBitmap.Width, colorBitmap.Height)
            If effect <> Windows.DragDropEffects.None Then
                Cursors.Arrow.Draw(gdiDrawing, New Rectangle(gdiBitmap.Width / 2, gdiBitmap.Height / 2, 6, 6))
            Else
                Cursors.No.Draw(gdiDrawing, New Rectangle(gdiBitmap.Width / 2 - 15, gdiBitmap.Height / 2 - 15, 6, 6))
            End If
            gdiDrawing.Dispose()
            Dim wpfCursor As System.Windows.Input.Cursor = CreateWPFCursor(gdiBitmap)
            colorBitmap.Dispose()
            gdiBitmap.Dispose()
            Return wpfCursor
        Catch ex As Exception
            Throw New TraceableException(ex, "GenericFunctions", "CreateWPFCursor")
        End Try
    End Function
    Public Shared Function CreateWPFCursor(ByVal WPFBitmap As System.Windows.Media.Imaging.RenderTargetBitmap)
        Try
            Dim encoder As New System.Windows.Media.Imaging.PngBitmapEncoder()
            encoder.Frames.Add(System.Windows.Media.Imaging.BitmapFrame.Create(WPFBitmap))
            Dim ms = New MemoryStream
            encoder.Save(ms)
            Dim streamBitmap As Bitmap = New Bitmap(ms)
            Dim colorBitmap As Bitmap = New Bitmap(streamBitmap)
            streamBitmap.Dispose()
            ms.Close()
            ms.Dispose()
            Dim wpfCursor = CreateWPFCursor(colorBitmap)
            colorBitmap.Dispose()
            Return wpfCursor
        Catch ex As Exception
            Throw New TraceableException(ex, "Generics", "CreateWPFCursor")
        End Try
    End Function
    Private Class WPFCursorFromFormsBitmap
        Inherits SafeHandle
        <DllImport("user32")> _
        Private Shared Function DestroyIcon(ByVal hIcon As IntPtr) As Boolean
        End Function
        Friend Sub New(ByVal cursorBitmap As Bitmap)
            MyBase.New(New IntPtr(-1), True)
            Try
                handle = cursorBitmap.GetHicon()
            Catch ex As Exception
                Throw New TraceableException(ex, Me, "New")
            End Try
        End Sub
        Protected Overrides Function ReleaseHandle() As Boolean
            Try
                Dim bolNow As Boolean = DestroyIcon(handle) ' Actually frees the icon
                handle = New IntPtr(-1)
                Return bolNow
            Catch ex As Exception
                Throw New TraceableException(ex, Me, "ReleaseHandle")
            End Try
        End Function
        Public Overrides ReadOnly Property IsInvalid() As Boolean
            Get
                Return handle = New IntPtr(-1)
            End Get
        End Property
    End Class
#End Region

#Region " WPF/WinForms Imaging Interop "
    Public Shared Function CreateDrawingBitmapFromImage(ImgSrc As BitmapFrame) As System.Drawing.Bitmap
        Dim bm As System.Drawing.Bitmap = Nothing
        CreateDrawingBitmapFromImage = Nothing
        Dim enc As System.Windows.Media.Imaging.BitmapEncoder = Nothing
        Try
            Dim ms As New System.IO.MemoryStream
            enc = New System.Windows.Media.Imaging.BmpBitmapEncoder
            enc.Frames.Add(System.Windows.Media.Imaging.BitmapFrame.Create(ImgSrc))
            enc.Save(ms)
            bm = New System.Drawing.Bitmap(ms)
            CreateDrawingBitmapFromImage = New System.Drawing.Bitmap(bm)
        Catch ex As System.Exception
            Throw New callatro.workQ.CommonObjects.TraceableException(ex, "callatro.workQ.CommonObjects.Generics", "CreateDrawingBitmapFromImage")
        Finally
            enc = Nothing
            If bm IsNot Nothing Then bm.Dispose()
            bm = Nothing
        End Try
    End Function
#End Region

#Region " Deflate/Inflate Methods "
    Public Shared Function DeflateStreram(ByVal stream As IO.Stream) As IO.Stream
        Dim Ds As IO.Stream = Nothing
        Try
            Ds = New IO.MemoryStream()
            Using cds As New System.IO.Compression.DeflateStream(Ds, IO.Compression.CompressionMode.Compress, True)
                stream.CopyTo(cds) 'write cds to output
                cds.Flush()
            End Using
            Ds.Position = 0
        Catch ex As Exception
            Throw New TraceableException(ex, "callatro.workQ.CommonObjects.Generics", "DeflateStreram")
        End Try
        Return Ds
    End Function
    Public Shared Function InflateStream(ByVal streamDeflated As IO.Stream) As IO.Stream
        Dim Ds As IO.Stream = Nothing
        Try
            Ds = New IO.MemoryStream()
            Using cds As New System.IO.Compression.DeflateStream(streamDeflated, IO.Compression.CompressionMode.Decompress)
                cds.CopyTo(Ds) 'write cds to output
                cds.Flush()
            End Using
        Catch ex As Exception
            Throw New TraceableException(ex, "callatro.workQ.CommonObjects.Generics", "InflateStream")
        End Try
        Return Ds
    End Function
    Public Shared Function DeflateString(ByVal strString As String) As Byte()
        Dim bytDeflatedString() As Byte = Nothing
        Try
            Using ms As IO.MemoryStream = New IO.MemoryStream(System.Text.Encoding.UTF8.GetBytes(strString))
                Using msDeflated As IO.MemoryStream = DeflateStreram(ms)
                    bytDeflatedString = msDeflated.ToArray
                End Using
            End Using
        Catch ex As Exception
            Throw New TraceableException(ex, "callatro.workQ.CommonObjects.Generics", "DeflateString")
        End Try
        Return bytDeflatedString
    End Function
    ''' <summary>
    ''' Inflates a byte array that represents a string of characters (a textual string) back to a string
    ''' </summary>
    ''' <param name="bytDeflatedString">Deffalted bytes</param>
    ''' <returns>Inflated string</returns>
    ''' <remarks>Only compatible with charecter strings, DON'T USE THIS TO INFLATE ANY OTHER ARRAY</remarks>
    Public Shared Function InflateString(ByVal bytDeflatedString() As Byte) As String
        Dim strInflatedString As String = ""
        Try
            Using ms As IO.MemoryStream = New IO.MemoryStream(bytDeflatedString)
                Using msInflated As IO.MemoryStream = InflateStream(ms)
                    strInflatedString = System.Text.Encoding.UTF8.GetChars(msInflated.ToArray)
                End Using
            End Using
        Catch ex As Exception
            Throw New TraceableException(ex, "callatro.workQ.CommonObjects.Generics", "InflateString")
        End Try
        Return strInflatedString
    End Function
#End Region

End Class
