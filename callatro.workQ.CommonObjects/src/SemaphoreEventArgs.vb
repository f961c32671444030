''' <summary>
''' Event payload holding the event kind, originating user, environment and message, plus one public
''' field for each kind of workQ object an event can carry.
''' </summary>
Public Class SemaphoreEventArgs
  Inherits EventArgs

#Region "fields"
  Public EventType As SemaphoreEventTypeType
  Public Client As User
  Public workQEnvironment As workQEnvironment
  Public message As String

  ' all the possible incoming objects
  Public workQTask As Task
  ''' <summary>
  ''' This list stays Nothing unless the raiser creates it, so check it before iterating.
  ''' </summary>
  Public workQTaskUnassignableIDs As List(Of Integer)
  Public workQContact As Contact
  Public workQBusiness As Business
  Public workQClient As Client
  Public workQUser As User
  Public workQDocument As Document
  Public workQProject As Project
  Public workQCustomObject As CustomObject

#End Region

End Class
