Imports System.ServiceModel

''' <summary>
''' Base of every service contract. It declares no operations: a client channel of any
''' contract is closed, aborted and asked its state through the Close, Abort and GetState
''' extensions (Extensions.vb), which act on the channel behind it.
''' </summary>
<ServiceContract()> _
Public Interface IContractBase
End Interface
