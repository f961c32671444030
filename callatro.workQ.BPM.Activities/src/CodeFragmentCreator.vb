Imports System.IO
Imports System.Reflection
Imports System.Text
Imports Microsoft.CodeAnalysis
Imports Microsoft.CodeAnalysis.VisualBasic

''' <summary>
''' Compiles a business rule's VB code into a class named wqDynamicCodeFragment, at the root of its
''' own assembly, that implements the given interface. The rule's code becomes the body of each of
''' the interface's methods. Inside it every other activity of the diagram is a property named by
''' its unique name (late bound), every named range of a document a String property, and every
''' custom field the field of that name from the field list the method receives.
''' </summary>
Public Class CodeFragmentCreator
    ''' <summary>
    ''' The class is emitted with no namespace, so this bare name is also the full name that
    ''' CreateInstance looks up after loading. It prefixes the assembly name too.
    ''' </summary>
    Private Const FRAGMENT_CLASS As String = "wqDynamicCodeFragment"

    ''' <summary>
    ''' Returns the assembly's bytes (boolReturnAssembly) or an instance of the compiled class. A
    ''' compile failure returns the compiler's messages as a String instead.
    ''' </summary>
    Public Shared Function CreateCodeFragment(Of T)(ByVal lstActivityNames As List(Of String), ByVal strActivityName As String, ByVal strCode As String,
                                                   ByVal dictDocumentsNamedRanges As Dictionary(Of String, List(Of String)), ByVal lstCustomFields As List(Of String),
                                                   ByVal boolReturnAssembly As Boolean) As Object
        ' T must be an interface with at least one method, since CreateSource reads methods(0) for
        ' its parameters.
        Dim strSource As String = CreateSource(GetType(T), lstActivityNames, strCode, dictDocumentsNamedRanges, lstCustomFields)
        ' Option Strict Off is what lets the generated helpers and the rule code make late-bound
        ' calls on Object, such as node.Data.UniqueName or .NamedRanges. Option Explicit On makes
        ' rule code declare its variables, and Infer lets a Dim take the type of its initializer.
        Dim options As New VisualBasicCompilationOptions(OutputKind.DynamicallyLinkedLibrary,
                                                         optionStrict:=OptionStrict.Off, optionExplicit:=True, optionInfer:=True)
        ' A fresh GUID in "N" format (32 hex digits) gives every compilation its own assembly
        ' name, so repeated compiles loaded into one process do not share an identity.
        Dim compilation As VisualBasicCompilation = VisualBasicCompilation.Create(FRAGMENT_CLASS & "_" & Guid.NewGuid.ToString("N"),
                                                                                  {VisualBasicSyntaxTree.ParseText(strSource)},
                                                                                  GetReferences(GetType(T)), options)
        Using msAssembly As New MemoryStream
            ' Emitting into a MemoryStream keeps the assembly off disk. The same bytes are either
            ' returned or loaded.
            Dim result As Emit.EmitResult = compilation.Emit(msAssembly)
            If Not result.Success Then
                ' Only Error diagnostics are collected and warnings are dropped. Thanks to the
                ' ExternalSource block, errors in the rule body are reported against "Rule" lines.
                Dim sbErrors As New StringBuilder("Code of " & strActivityName & " does not compile:")
                For Each diagnostic As Diagnostic In result.Diagnostics
                    If diagnostic.Severity = DiagnosticSeverity.Error Then sbErrors.AppendLine().Append(diagnostic.ToString)
                Next
                ' A String return always means failure, because success returns either a Byte
                ' array or an object. Callers tell the cases apart by type.
                Return sbErrors.ToString
            End If
            If boolReturnAssembly Then Return msAssembly.ToArray
            ' The instance comes back as Object, so the caller casts it to T.
            Return Assembly.Load(msAssembly.ToArray).CreateInstance(FRAGMENT_CLASS)
        End Using
    End Function

    Private Shared Function CreateSource(ByVal interfaceType As Type, ByVal lstActivityNames As List(Of String), ByVal strCode As String,
                                         ByVal dictDocumentsNamedRanges As Dictionary(Of String, List(Of String)), ByVal lstCustomFields As List(Of String)) As String
        Dim sb As New StringBuilder
        Dim methods As MethodInfo() = interfaceType.GetMethods
        ' Seeding with the two helper names stops a generated property from hiding them. The
        ' comparer ignores case because VB identifiers do.
        Dim usedNames As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {"FindActivity", "FindNamedRange"}
        ' Generated declarations use Global-qualified names, so these Imports serve the rule code,
        ' letting it name parameter types without qualification.
        Dim namespaces As New HashSet(Of String) From {"System", "System.Collections.Generic", "System.Data", "System.Linq", "Microsoft.VisualBasic", interfaceType.Namespace}
        For Each method As MethodInfo In methods
            usedNames.Add(method.Name)
            For Each param As ParameterInfo In method.GetParameters
                usedNames.Add(param.Name)
                ' A ByRef parameter's type is the reference type T&, and its element type carries
                ' the real namespace.
                Dim paramType As Type = If(param.ParameterType.IsByRef, param.ParameterType.GetElementType, param.ParameterType)
                namespaces.Add(paramType.Namespace)
                For Each typeArgument As Type In paramType.GetGenericArguments
                    namespaces.Add(typeArgument.Namespace)
                Next
            Next
        Next
        ' The activity is the method's first parameter; the custom fields its first list parameter.
        Dim activityParam As ParameterInfo = methods(0).GetParameters.FirstOrDefault
        Dim fieldsParam As ParameterInfo = methods(0).GetParameters.FirstOrDefault(Function(p) p.ParameterType.IsGenericType AndAlso p.ParameterType.GetGenericTypeDefinition Is GetType(List(Of )))

        For Each strNamespace As String In namespaces
            ' A type in the global namespace has no namespace string and yields no Imports line.
            If Not String.IsNullOrEmpty(strNamespace) Then sb.AppendLine("Imports " & strNamespace)
        Next
        sb.AppendLine("Public Class " & FRAGMENT_CLASS)
        sb.AppendLine("    Implements " & TypeName(interfaceType))
        For Each param As ParameterInfo In methods(0).GetParameters
            ' One m_ field is declared per parameter of the first method. These fields are the
            ' state that FindActivity and the field properties read.
            sb.AppendLine("    Private m_" & param.Name & " As " & TypeName(If(param.ParameterType.IsByRef, param.ParameterType.GetElementType, param.ParameterType)))
        Next

        If activityParam IsNot Nothing Then
            ' Lookup by unique name: through the activity's own lookup where it has one, else
            ' through the nodes of its diagram surface.
            sb.AppendLine("    Private Function FindActivity(ByVal strName As String) As Object")
            ' The choice between the two lookups is made here, once, by reflection on the
            ' activity's type, not when the rule runs.
            If (If(activityParam.ParameterType.IsByRef, activityParam.ParameterType.GetElementType, activityParam.ParameterType)).GetMethod("GetActivityByUniqueName") IsNot Nothing Then
                sb.AppendLine("        Return m_" & activityParam.Name & ".GetActivityByUniqueName(strName)")
            Else
                sb.AppendLine("        For Each node As Object In m_" & activityParam.Name & ".DiagramSurfaceHolder.FlowDiag.Nodes")
                sb.AppendLine("            If node.Data IsNot Nothing AndAlso node.Data.UniqueName = strName Then Return node.Data")
                sb.AppendLine("        Next")
                sb.AppendLine("        Return Nothing")
            End If
            sb.AppendLine("    End Function")
            ' A Nothing list is treated as empty.
            For Each strName As String In If(lstActivityNames, New List(Of String))
                ' A name that is no valid identifier, or that clashes case-insensitively with a
                ' method, parameter, helper or earlier property, gets no property. Rule code can
                ' still call FindActivity with it.
                If IsFreeName(strName, usedNames) Then
                    ' The brackets let a name that is also a keyword, such as Next, compile as a
                    ' property.
                    sb.AppendLine("    Private ReadOnly Property [" & strName & "] As Object")
                    sb.AppendLine("        Get")
                    ' The name needs no escaping in the literal, since a name containing a quote
                    ' fails IsFreeName.
                    sb.AppendLine("            Return FindActivity(""" & strName & """)")
                    sb.AppendLine("        End Get")
                    sb.AppendLine("    End Property")
                End If
            Next
            ' The helper is generated only when some document has ranges, though its name stays
            ' reserved either way.
            If dictDocumentsNamedRanges IsNot Nothing AndAlso dictDocumentsNamedRanges.Count > 0 Then
                sb.AppendLine("    Private Function FindNamedRange(ByVal strDocument As String, ByVal strRange As String) As Object")
                ' The document is looked up as an activity by its unique name. An unknown name
                ' gives Nothing, and the late-bound NamedRanges call then fails at run time.
                sb.AppendLine("        For Each namedRange As Object In FindActivity(strDocument).NamedRanges")
                sb.AppendLine("            If namedRange.Name = strRange Then Return namedRange")
                sb.AppendLine("        Next")
                sb.AppendLine("        Return Nothing")
                sb.AppendLine("    End Function")
                For Each kvp As KeyValuePair(Of String, List(Of String)) In dictDocumentsNamedRanges
                    For Each strRange As String In kvp.Value
                        ' A range name that starts with a digit is reached as NamedRange_<name>.
                        Dim strName As String = If(Char.IsDigit(strRange(0)), "NamedRange_" & strRange, strRange)
                        If IsFreeName(strName, usedNames) Then
                            ' The property is read-write: assigning it writes the value back to
                            ' the range.
                            sb.AppendLine("    Private Property [" & strName & "] As String")
                            sb.AppendLine("        Get")
                            sb.AppendLine("            Return CStr(FindNamedRange(""" & kvp.Key & """, """ & strRange & """).Value)")
                            sb.AppendLine("        End Get")
                            sb.AppendLine("        Set(ByVal value As String)")
                            sb.AppendLine("            FindNamedRange(""" & kvp.Key & """, """ & strRange & """).Value = value")
                            sb.AppendLine("        End Set")
                            sb.AppendLine("    End Property")
                        End If
                    Next
                Next
            End If
        End If

        If fieldsParam IsNot Nothing AndAlso lstCustomFields IsNot Nothing Then
            ' Each field property is typed as the list's element type.
            Dim strFieldType As String = TypeName(fieldsParam.ParameterType.GetGenericArguments(0))
            For Each strField As String In lstCustomFields
                If IsFreeName(strField, usedNames) Then
                    sb.AppendLine("    Private ReadOnly Property [" & strField & "] As " & strFieldType)
                    sb.AppendLine("        Get")
                    ' The lookup reads the m_ field, so it works only after the method has stored
                    ' its parameters. A missing field gives Nothing.
                    sb.AppendLine("            Return m_" & fieldsParam.Name & ".FirstOrDefault(Function(f) f.Name = """ & strField & """)")
                    sb.AppendLine("        End Get")
                    sb.AppendLine("    End Property")
                End If
            Next
        End If

        ' Every interface method gets the same rule body.
        For Each method As MethodInfo In methods
            Dim lstParams As New List(Of String)
            For Each param As ParameterInfo In method.GetParameters
                lstParams.Add(If(param.ParameterType.IsByRef, "ByRef ", "ByVal ") & param.Name & " As " & TypeName(If(param.ParameterType.IsByRef, param.ParameterType.GetElementType, param.ParameterType)))
            Next
            ' A method whose return type is Void becomes a Sub.
            Dim boolFunction As Boolean = method.ReturnType IsNot GetType(Void)
            sb.Append("    Public " & If(boolFunction, "Function ", "Sub ") & method.Name & "(" & String.Join(", ", lstParams) & ")")
            If boolFunction Then sb.Append(" As " & TypeName(method.ReturnType))
            sb.AppendLine(" Implements " & TypeName(interfaceType) & "." & method.Name)
            For Each param As ParameterInfo In method.GetParameters
                ' Only a parameter matching a first-method parameter by both name and exact type
                ' is stored. Methods with other parameters leave the fields as the last call set
                ' them.
                If methods(0).GetParameters.Any(Function(p) p.Name = param.Name AndAlso p.ParameterType Is param.ParameterType) Then sb.AppendLine("        m_" & param.Name & " = " & param.Name)
            Next
            sb.AppendLine("#ExternalSource(""Rule"", 1)")
            sb.AppendLine(strCode)
            sb.AppendLine("#End ExternalSource")
            If boolFunction Then
                ' Code that does not return gives back the parameter of the return type (the fields).
                Dim returnParam As ParameterInfo = method.GetParameters.FirstOrDefault(Function(p) p.ParameterType Is method.ReturnType)
                ' The return parameter is matched by exact type. Rule code that Returns earlier
                ' never reaches this line.
                sb.AppendLine("        Return " & If(returnParam IsNot Nothing, returnParam.Name, "Nothing"))
                sb.AppendLine("    End Function")
            Else
                sb.AppendLine("    End Sub")
            End If
        Next
        sb.AppendLine("End Class")
        Return sb.ToString
    End Function

    ''' <summary>True (and the name taken) when the name is a VB identifier not yet in use.</summary>
    Private Shared Function IsFreeName(ByVal strName As String, ByVal usedNames As HashSet(Of String)) As Boolean
        ' HashSet.Add returns False on a duplicate, which makes the check and the reservation one
        ' step. Short-circuiting means an invalid name is never reserved.
        Return Not String.IsNullOrEmpty(strName) AndAlso SyntaxFacts.IsValidIdentifier(strName) AndAlso usedNames.Add(strName)
    End Function

    ''' <summary>The type as VB source names it, e.g. System.Collections.Generic.List(Of Some.Field).</summary>
    Private Shared Function TypeName(ByVal type As Type) As String
        If type.IsGenericType Then
            Dim strName As String = type.GetGenericTypeDefinition.FullName
            ' For example, List(Of Field) has the FullName System.Collections.Generic.List`1, cut
            ' at the backtick, and then the arguments are added recursively.
            Return "Global." & strName.Substring(0, strName.IndexOf("`"c)) & "(Of " & String.Join(", ", type.GetGenericArguments.Select(Function(a) TypeName(a))) & ")"
        End If
        ' A nested type's FullName uses "+", as in Outer+Inner, which becomes Global.Outer.Inner.
        ' The Global prefix keeps a generated member from shadowing a namespace.
        Return "Global." & type.FullName.Replace("+"c, "."c)
    End Function

    ''' <summary>The interface's assembly and every assembly it references, directly or not, and the basic ones.</summary>
    Private Shared Function GetReferences(ByVal interfaceType As Type) As List(Of MetadataReference)
        ' Keying by simple name means only the first assembly seen with a given name is
        ' referenced.
        Dim assemblies As New Dictionary(Of String, Assembly)(StringComparer.OrdinalIgnoreCase)
        Dim pending As New Queue(Of Assembly)({interfaceType.Assembly, GetType(Object).Assembly, GetType(Uri).Assembly, GetType(Enumerable).Assembly,
                                               GetType(System.Data.DataSet).Assembly, GetType(Microsoft.VisualBasic.Constants).Assembly})
        While pending.Count > 0
            Dim current As Assembly = pending.Dequeue
            ' An in-memory assembly has an empty Location and cannot become a file reference. The
            ' duplicate check here catches an assembly queued twice before it was processed.
            If assemblies.ContainsKey(current.GetName.Name) OrElse String.IsNullOrEmpty(current.Location) Then Continue While
            assemblies.Add(current.GetName.Name, current)
            For Each referenced As AssemblyName In current.GetReferencedAssemblies
                If assemblies.ContainsKey(referenced.Name) Then Continue For
                Try
                    ' FileNotFoundException and FileLoadException both derive from IOException, so
                    ' the catch covers both.
                    pending.Enqueue(Assembly.Load(referenced))
                Catch ex As IOException
                    ' An assembly that is referenced but not shipped (never loaded at run time) is left out.
                End Try
            Next
        End While
        ' Each reference is created from the assembly's file on disk.
        Return assemblies.Values.Select(Function(a) CType(MetadataReference.CreateFromFile(a.Location), MetadataReference)).ToList
    End Function
End Class
