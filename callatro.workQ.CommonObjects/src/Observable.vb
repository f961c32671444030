' Gives objects and a dictionary change notifications for data binding. Observable keeps its
' PropertyChanged subscribers in a private delegate field and raises the event through SetNotify,
' which assigns a value and notifies in one step. ObservableDictionary raises ItemAdded and then
' CollectionChanged each time its own Add runs. All handler fields are NonSerialized, so
' subscribers are never serialized with the object. Disposing an Observable drops its subscribers.
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Collections.Specialized

<Serializable()> _
<DataContract()> _
Public MustInherit Class Observable
    Inherits MarshalByRefObject
    Implements INotifyPropertyChanged, IDisposable

    ' Raises when frieds object changes
    <NonSerialized()> _
    Private propChangedEvent As PropertyChangedEventHandler

    Public Custom Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        AddHandler(ByVal value As PropertyChangedEventHandler)
            ' Handlers are stored in an explicit field so the NonSerialized attribute can apply to
            ' it; combining with a Nothing field just yields the new delegate.
            propChangedEvent = DirectCast([Delegate].Combine(propChangedEvent, value), PropertyChangedEventHandler)
        End AddHandler
        RemoveHandler(ByVal value As PropertyChangedEventHandler)
            propChangedEvent = DirectCast([Delegate].Remove(propChangedEvent, value), PropertyChangedEventHandler)
        End RemoveHandler
        RaiseEvent(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
            ' The field is Nothing whenever no handler is attached, so raising without subscribers
            ' does nothing.
            If propChangedEvent IsNot Nothing Then
                propChangedEvent.Invoke(sender, e)
            End If
        End RaiseEvent
    End Event

    ''' <summary>
    ''' Sets the value of this object (displayed in the property grid).
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Description("Value of this object to be displayed in prop grid field"), Browsable(False)>
    Public Overridable ReadOnly Property Value() As Object
        Get
            ' The grid value is the object's ToString, so derived classes change what is shown by
            ' overriding ToString or Value.
            Return Me.ToString
        End Get
    End Property

    Private Sub OnPropertyChanged(ByVal strPropName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(strPropName))
    End Sub

    ' This method is called by the Set accessor of each property.
    Protected Sub SetNotify(Of T)(ByRef prop As T, ByVal value As T, ByVal propName As String, ByVal globalValueChanged As Boolean)
        ' Three cases: an equal non-null value returns without notifying, a different value is
        ' assigned and notified, and a Nothing prop is always assigned and notified, even when
        ' value is also Nothing. For value types prop is never Nothing, so setting an Integer 5 to
        ' 5 raises nothing.
        If prop IsNot Nothing AndAlso Not prop.Equals(value) Then
            prop = value
        ElseIf prop IsNot Nothing Then
            Return
        Else
            prop = value
        End If
        OnPropertyChanged(propName)
        ' Also notifies "Value", so a display bound to Value refreshes when a property that
        ' affects ToString changes.
        If globalValueChanged Then PropNotify("Value")
    End Sub

    Protected Sub PropNotify(ByVal propName As String)
        OnPropertyChanged(propName)
    End Sub

    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' On the first call with disposing True, all subscribers are released. A call with
        ' disposing False still marks the object disposed but leaves the handlers attached.
        If Not Me.disposedValue Then
            If disposing Then
                propChangedEvent = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class

''' <summary>
''' A Dictionary that announces additions made through its own Add. Because that Add hides the base
''' method rather than overriding it, calls made through a Dictionary or IDictionary reference raise
''' no events.
''' </summary>
<Serializable()> _
Public Class ObservableDictionary(Of Key, Val)
    Inherits Dictionary(Of Key, Val)
    Implements INotifyCollectionChanged, INotifyPropertyChanged

    <NonSerialized()> _
    Private itemAddedEvent As DictionaryItemAddedEventHandler

    <NonSerialized()> _
    Private colChangedEvent As NotifyCollectionChangedEventHandler

    <NonSerialized()> _
    Private propChangedEvent As PropertyChangedEventHandler

    ' A Dictionary 
    Public Custom Event ItemAdded As DictionaryItemAddedEventHandler
        AddHandler(ByVal value As DictionaryItemAddedEventHandler)
            itemAddedEvent = DirectCast([Delegate].Combine(itemAddedEvent, value), DictionaryItemAddedEventHandler)
        End AddHandler
        RemoveHandler(ByVal value As DictionaryItemAddedEventHandler)
            itemAddedEvent = DirectCast([Delegate].Remove(itemAddedEvent, value), DictionaryItemAddedEventHandler)
        End RemoveHandler
        RaiseEvent(ByVal sender As Object, ByVal e As DictionaryItemAddedEventArgs)
            If itemAddedEvent IsNot Nothing Then
                itemAddedEvent.Invoke(sender, e)
            End If
        End RaiseEvent
    End Event

    ''' <summary>
    ''' This private event is reachable only through INotifyCollectionChanged.CollectionChanged.
    ''' </summary>
    Private Custom Event DictionaryChanged As NotifyCollectionChangedEventHandler Implements INotifyCollectionChanged.CollectionChanged
        AddHandler(ByVal value As NotifyCollectionChangedEventHandler)
            colChangedEvent = DirectCast([Delegate].Combine(colChangedEvent, value), NotifyCollectionChangedEventHandler)
        End AddHandler
        RemoveHandler(ByVal value As NotifyCollectionChangedEventHandler)
            colChangedEvent = DirectCast([Delegate].Remove(colChangedEvent, value), NotifyCollectionChangedEventHandler)
        End RemoveHandler
        RaiseEvent(ByVal sender As Object, ByVal e As NotifyCollectionChangedEventArgs)
            If colChangedEvent IsNot Nothing Then
                colChangedEvent.Invoke(sender, e)
            End If
        End RaiseEvent
    End Event

    Public Custom Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        AddHandler(ByVal value As PropertyChangedEventHandler)
            propChangedEvent = DirectCast([Delegate].Combine(propChangedEvent, value), PropertyChangedEventHandler)
        End AddHandler
        RemoveHandler(ByVal value As PropertyChangedEventHandler)
            propChangedEvent = DirectCast([Delegate].Remove(propChangedEvent, value), PropertyChangedEventHandler)
        End RemoveHandler
        RaiseEvent(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
            If propChangedEvent IsNot Nothing Then
                propChangedEvent.Invoke(sender, e)
            End If
        End RaiseEvent
    End Event

    <Description("Value of this object to be displayed in prop grid field"), Browsable(False)>
    Public Overridable ReadOnly Property Value As Object
        Get
            Return Me.ToString
        End Get
    End Property

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Dictionary deserializes through this constructor, so a Serializable subclass needs it to be
    ''' rebuilt from a stream.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

    Public Sub Add(ByVal key As Key, ByVal value As Val)
        ' The base Add runs first, so a duplicate key throws before either event fires.
        MyBase.Add(key, value)
        ' Item Added Event 
        RaiseEvent ItemAdded(Me, New DictionaryItemAddedEventArgs(key, value, Count - 1))
        ' CollectionChanged instead scans Keys for the key's actual position in enumeration order.
        ' For example, with keys a and b, adding c gives Count - 1 = 2, and the scan also stops at
        ' 2. The two indexes can differ when the enumeration order is not append order.
        Dim index As Integer = 0
        For Each k As Key In Me.Keys
            ' It uses the dictionary's own Comparer, so keys with custom equality match the same
            ' way as lookups.
            If Me.Comparer.Equals(k, key) Then Exit For
            index += 1
        Next
        RaiseEvent DictionaryChanged(Me, New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Add, New KeyValuePair(Of Key, Val)(key, value), index))
    End Sub

    ''' <summary>
    ''' This returns the base Boolean result as an Object and raises no event.
    ''' </summary>
    Public Function Remove(ByVal key As Key) As Object
        Return MyBase.Remove(key)
    End Function

    ''' <summary>
    ''' The key and value are held as Object and cast back to the outer Key and Val type parameters
    ''' when read.
    ''' </summary>
    Public Class DictionaryItemAddedEventArgs
        Private mobjKey As Object
        Private mobjValue As Object
        Private mintIndex As Integer
        Public Sub New(ByVal key As Key, ByVal value As Val, ByVal index As Integer)
            mobjKey = key
            mobjValue = value
            mintIndex = index
        End Sub

        Public ReadOnly Property Key() As Key
            Get
                Return mobjKey
            End Get
        End Property

        Public ReadOnly Property Value() As Val
            Get
                Return mobjValue
            End Get
        End Property

        Public ReadOnly Property Index() As Integer
            Get
                Return mintIndex
            End Get
        End Property
    End Class

    Public Delegate Sub DictionaryItemAddedEventHandler(ByVal sender As Object, ByVal e As DictionaryItemAddedEventArgs)

End Class
