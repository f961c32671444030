Imports System.Windows
Imports System.Windows.Forms


''' <summary>
''' contains the standard messages and prompts issued by the application.
''' Constants or resources should be stored centrally in this class.
''' </summary>
''' <remarks></remarks>
Public Class MessagesAndLabels

    ''' <summary>
    ''' display a prompt asking user to confirm when deleting a record
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeletePromptConfirmed() As Boolean

        Try
            Dim ret As Boolean = False
            ' True only when the user picks Yes. Title and text come from resources when present,
            ' and otherwise from the English defaults given here.
            ret = MsgBox(GetText("MsgTextDelete", "Do you want to delete the selected item"), vbQuestion + vbYesNo, GetText("MsgTitleDelete", "Delete")) = vbYes
            Return ret
        Catch ex As Exception
            ' Any failure is rethrown as a TraceableException naming this method, so
            ' Logger.LogError logs it with a method name instead of UNKNOWN.
            Throw New TraceableException(ex, Me, "DeletePromptConfirmed")
        End Try

    End Function
    ''' <summary>
    ''' display message prompting user to save or cancel changes before proceeding
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub NotifyChanges()

        Try
            ' OK only. This gives no answer back, so the caller itself must stop the action.
            MsgBox(GetText("MsgTextChanges", "Changes have been detected. You must save or cancel before continuing. "), vbInformation + vbOKOnly, GetText("MsgTitleChanges", "Changes Detected"))
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "NotifyChanges")
        End Try

    End Sub
    ''' <summary>
    ''' display message asking user if they wish to cancel changes 
    ''' </summary>
    ''' <remarks></remarks>
    Public Function AskCancelChanges() As Boolean

        Try
            Dim ret As Boolean = False
            ' Shares the MsgTitleChanges title key with NotifyChanges, so one resource sets both
            ' titles.
            ret = MsgBox(GetText("MsgTextCancelChanges", "Changes have been detected. Are you sure you wish to cancel? "), vbQuestion + vbYesNo, GetText("MsgTitleChanges", "Changes Detected")) = vbYes
            Return ret
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "AskCancelChanges")
        End Try

    End Function
    ''' <summary>
    ''' Display a message to user denying them access to the requested feature
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Unauthorised()
        Try
            MsgBox(GetText("MsgTextUnauthorised", "Your are not authorised to perform this action."), vbInformation + vbOKOnly, GetText("MsgTitleUnauthorised", "Authorisation"))
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "Unauthorised")
        End Try
    End Sub

    ''' <summary>
    ''' "Document locked for edit by another user" message
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub AttachmentLocked()
        Try
            MsgBox(GetText("MsgTextAttachmentLocked", "The document is locked for edit by another user."), vbInformation + vbOKOnly, GetText("MsgTitleAttachmentLocked", "Document Locked"))
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "AttachmentLocked")
        End Try
    End Sub

    ''' <summary>
    ''' Get the "localised" version of a string resource (message or label etc)
    ''' </summary>
    ''' <param name="strKey">Resource key</param>
    ''' <param name="strDefaultValue">String to use if no matching resource found with key</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetText(ByVal strKey, ByVal strDefaultValue)
        Try
            'get the resource for the current default culture, if it exists
            Dim WPFElement As FrameworkElement = New FrameworkElement
            Dim myText
            Dim myDebugText

            myText = WPFElement.TryFindResource(strKey)

            ' Only a missing key falls back to the default. A found resource is returned as
            ' whatever object it holds.
            If myText Is Nothing Then
                myText = strDefaultValue
            End If

            Return myText

        Catch ex As Exception
            Throw New TraceableException(ex, Me, "GetText")
        End Try

    End Function

End Class
