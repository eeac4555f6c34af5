' Provides a typed SOAP client for a remote service with 28 operations: transducer acquisition
' (auto-refresh, sequence and min/max), primary and secondary connection and short-circuit tests,
' stepwise calibration, and a transducer database. Each operation follows one path. Its arguments
' are packed in parameter order into an Object array and passed to the inherited Invoke,
' BeginInvoke or InvokeAsync under the operation's name. The returned Object array is then
' unpacked, with slot 0 as the return value and the later slots copied into the ByRef parameters
' in declaration order. Event-based calls each use a lazily created callback field that turns the
' completion into a typed event. The shadowed Url and UseDefaultCredentials properties share one
' flag that decides whether a change of address may switch default credentials off.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MX370x
    
    ''' <summary>
    ''' The base class supplies serialization, HTTP transport and the Begin/End and event-based
    ''' async machinery, so this class only maps operation names, argument arrays and result slots.
    ''' The attributes make the debugger step over its members, make designers open it as code, and
    ''' bind it to the named SOAP binding whose namespace each method repeats. An instance can only
    ''' reach the service once its Url points there.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="MX370x", [Namespace]:="http://tempuri.org/MX370x.xsd")>  _
    Public Class MX370x
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for the event-based TransducerGetNbrOfType call. It stays Nothing
        ''' until the first TransducerGetNbrOfTypeAsync call, which stores a delegate to the
        ''' matching private handler; later calls reuse that delegate. Each ...OperationCompleted
        ''' field below follows the same lazy pattern, one field per remote operation.
        ''' </summary>
        Private TransducerGetNbrOfTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerGetTypeInformationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerInitAndStartAutoRefreshOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerGetAutoRefreshValuesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerStopAndReleaseAutoRefreshOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerInitAndStartSequenceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerStopAndReleaseSequenceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerInitAndStartMinMaxAcquisitionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerGetMinMaxStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerStopAndReleaseMinMaxAcquisitionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerInitPrimaryConnectionTestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerTestPrimaryConnectionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerTestPrimaryShortCircuitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerRearmPrimaryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerTestSecondaryConnectionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransducerTestSecondaryShortCircuitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CalibrationStartOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CalibrationStartWithPrimaryConnectionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CalibrationGetCurrentStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CalibrationNextStepOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CalibrationBreakOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DataBaseGetNumberOfTransducersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DataBaseGetTransducerTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DataBaseGetTransducerInformationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DataBaseAddTransducerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DataBaseDelTransducerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DataBaseSaveTransducersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the default-credentials choice counts as deliberate: either the constructor
        ''' saw a non-local address, or someone assigned the shadowed UseDefaultCredentials. While
        ''' it is False, moving Url from a local address to a non-local one turns default
        ''' credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor runs first, so the inherited Url and credential properties
            ' exist before this constructor assigns them.
            MyBase.New
            ' This assignment goes through the shadowed Url setter, not the base property, so the
            ' reset rule already applies here. The flag is still False at this point, so the
            ' setter clears default credentials only if the inherited address counted as local
            ' beforehand.
            Me.Url = "http://localhost:80"
            ' The default address uses port 80, which is below the 1024 threshold in
            ' IsLocalFileSystemWebService, so this test is False and the Else branch runs. Only a
            ' localhost address on port 1024 or higher would switch default credentials on here.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed setter, which sets the flag to True.
                ' The next line puts it back to False, so these two lines must stay in this order;
                ' swapped, the flag would stay True and block the later reset in the Url setter.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' With the choice marked deliberate for a non-local address, later Url changes
                ' never clear UseDefaultCredentials by themselves.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the inherited Url rather than overriding it. The reset rule therefore runs
        ''' only when the proxy is used through this class's type; an assignment through a
        ''' base-class reference skips it.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the old address counts as local, nobody chose
                ' credentials deliberately, and the new address does not count as local. Example:
                ' moving from localhost:8080 to localhost:80 clears default credentials, because
                ' port 80 fails the 1024 test, while moving between localhost:8080 and
                ' localhost:9090 leaves them on. The old address is read here, before the
                ' assignment below replaces it.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the flag stays False. Going through the
                    ' shadowed setter would mark the choice as deliberate and stop any later
                    ' reset.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The value is stored only after the check. Because AndAlso short-circuits, the
                ' new value is parsed only when the first two conditions hold; in that case a
                ' string that System.Uri cannot parse throws before anything is stored.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the inherited property so that assignments are recorded. Reading it returns the
        ''' base value unchanged.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment counts as deliberate, even one that keeps the current value, so
                ' later Url changes never reset default credentials after this.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event TransducerGetNbrOfTypeCompleted As TransducerGetNbrOfTypeCompletedEventHandler
        
        '''<remarks/>
        Public Event TransducerGetTypeInformationCompleted As TransducerGetTypeInformationCompletedEventHandler
        
        '''<remarks/>
        Public Event TransducerInitAndStartAutoRefreshCompleted As TransducerInitAndStartAutoRefreshCompletedEventHandler
        
        '''<remarks/>
        Public Event TransducerGetAutoRefreshValuesCompleted As TransducerGetAutoRefreshValuesCompletedEventHandler
        
        '''<remarks/>
        Public Event TransducerStopAndReleaseAutoRefreshCompleted As TransducerStopAndReleaseAutoRefreshCompletedEventHandler
        
        '''<remarks/>
        Public Event TransducerInitAndStartSequenceCompleted As TransducerInitAndStartSequenceCompletedEventHandler
        
        '''<remarks/>
        Public Event TransducerStopAndReleaseSequenceCompleted As TransducerStopAndReleaseSequenceCompletedEventHandler
        
        '''<remarks/>
        Public Event TransducerInitAndStartMinMaxAcquisitionCompleted As TransducerInitAndStartMinMaxAcquisitionCompletedEventHandler
        
        '''<remarks/>
        Public Event TransducerGetMinMaxStatusCompleted As TransducerGetMinMaxStatusCompletedEventHandler
        
        '''<remarks/>
        Public Event TransducerStopAndReleaseMinMaxAcquisitionCompleted As TransducerStopAndReleaseMinMaxAcquisitionCompletedEventHandler
        
        '''<remarks/>
        Public Event TransducerInitPrimaryConnectionTestCompleted As TransducerInitPrimaryConnectionTestCompletedEventHandler
        
        '''<remarks/>
        Public Event TransducerTestPrimaryConnectionCompleted As TransducerTestPrimaryConnectionCompletedEventHandler
        
        '''<remarks/>
        Public Event TransducerTestPrimaryShortCircuitCompleted As TransducerTestPrimaryShortCircuitCompletedEventHandler
        
        '''<remarks/>
        Public Event TransducerRearmPrimaryCompleted As TransducerRearmPrimaryCompletedEventHandler
        
        '''<remarks/>
        Public Event TransducerTestSecondaryConnectionCompleted As TransducerTestSecondaryConnectionCompletedEventHandler
        
        '''<remarks/>
        Public Event TransducerTestSecondaryShortCircuitCompleted As TransducerTestSecondaryShortCircuitCompletedEventHandler
        
        '''<remarks/>
        Public Event CalibrationStartCompleted As CalibrationStartCompletedEventHandler
        
        '''<remarks/>
        Public Event CalibrationStartWithPrimaryConnectionCompleted As CalibrationStartWithPrimaryConnectionCompletedEventHandler
        
        '''<remarks/>
        Public Event CalibrationGetCurrentStatusCompleted As CalibrationGetCurrentStatusCompletedEventHandler
        
        '''<remarks/>
        Public Event CalibrationNextStepCompleted As CalibrationNextStepCompletedEventHandler
        
        '''<remarks/>
        Public Event CalibrationBreakCompleted As CalibrationBreakCompletedEventHandler
        
        '''<remarks/>
        Public Event DataBaseGetNumberOfTransducersCompleted As DataBaseGetNumberOfTransducersCompletedEventHandler
        
        '''<remarks/>
        Public Event DataBaseGetTransducerTypeCompleted As DataBaseGetTransducerTypeCompletedEventHandler
        
        '''<remarks/>
        Public Event DataBaseGetTransducerInformationCompleted As DataBaseGetTransducerInformationCompletedEventHandler
        
        '''<remarks/>
        Public Event DataBaseAddTransducerCompleted As DataBaseAddTransducerCompletedEventHandler
        
        '''<remarks/>
        Public Event DataBaseDelTransducerCompleted As DataBaseDelTransducerCompletedEventHandler
        
        '''<remarks/>
        Public Event DataBaseSaveTransducersCompleted As DataBaseSaveTransducersCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function TransducerGetNbrOfType(ByRef ulValue As ULong) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Sends an empty argument array and blocks until the response arrives. A SOAP fault or
            ' transport error surfaces as an exception from Invoke before any ByRef value is
            ' written, so ulValue then keeps whatever the caller had in it.
            Dim results() As Object = Me.Invoke("TransducerGetNbrOfType", New Object(-1) {})
            ' Slot 1 carries the only out value. Slot 0 carries the Integer that the return-type
            ' attribute names iReturnValue in the response.
            ulValue = CType(results(1),ULong)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginTransducerGetNbrOfType(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking. The callback and asyncState go to the base
            ' class unchanged, and the returned IAsyncResult must later be passed to
            ' EndTransducerGetNbrOfType to collect the values.
            Return Me.BeginInvoke("TransducerGetNbrOfType", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTransducerGetNbrOfType(ByVal asyncResult As System.IAsyncResult, ByRef ulValue As ULong) As Integer
            ' EndInvoke waits if the call is still running and rethrows any failure it met. The
            ' unpacking below must keep the synchronous slot order: 0 for the return code, 1 for
            ' ulValue.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ulValue = CType(results(1),ULong)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TransducerGetNbrOfTypeAsync()
            ' Passes Nothing as user state, so the completion event's arguments carry no state
            ' that would tell overlapping calls apart.
            Me.TransducerGetNbrOfTypeAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TransducerGetNbrOfTypeAsync(ByVal userState As Object)
            ' The delegate is created once per instance and then reused, so every pending
            ' TransducerGetNbrOfType call completes through the same handler.
            If (Me.TransducerGetNbrOfTypeOperationCompleted Is Nothing) Then
                Me.TransducerGetNbrOfTypeOperationCompleted = AddressOf Me.OnTransducerGetNbrOfTypeOperationCompleted
            End If
            ' InvokeAsync returns at once. On completion the base class calls the stored callback
            ' with an InvokeCompletedEventArgs, on the synchronization context that was current
            ' when the call started.
            Me.InvokeAsync("TransducerGetNbrOfType", New Object(-1) {}, Me.TransducerGetNbrOfTypeOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerGetNbrOfTypeOperationCompleted(ByVal arg As Object)
            ' TransducerGetNbrOfTypeCompletedEvent is the hidden delegate field Visual Basic
            ' creates for the event. With no subscriber it is Nothing, and the completion is
            ' dropped without building any arguments.
            If (Not (Me.TransducerGetNbrOfTypeCompletedEvent) Is Nothing) Then
                ' The cast relies on the base class passing InvokeCompletedEventArgs to the
                ' callback; any other type would throw InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through as received. The raw
                ' Results array has the same slot layout as the synchronous call, with the return
                ' code first.
                RaiseEvent TransducerGetNbrOfTypeCompleted(Me, New TransducerGetNbrOfTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function TransducerGetTypeInformation(ByVal ulIndex As ULong, ByRef ulTransducerSelectionIndex As ULong, ByRef pcName() As Byte, ByRef ulCalibrationStatus As ULong, ByRef ulType As ULong, ByRef ulFrequency As ULong, ByRef ulImpedance As ULong, ByRef dVeff As Double, ByRef dSensibility As Double, ByRef dRange As Double) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' ulIndex is the only value sent. The nine ByRef parameters only receive values;
            ' whatever the caller passes in them is never transmitted.
            Dim results() As Object = Me.Invoke("TransducerGetTypeInformation", New Object() {ulIndex})
            ' The response is unpacked by fixed position: 1 selection index, 2 name bytes, 3
            ' calibration status, 4 type, 5 frequency, 6 impedance, and 7 to 9 the three Double
            ' values. Each index must stay in step with the parameter's place in the signature.
            ulTransducerSelectionIndex = CType(results(1),ULong)
            ' The name arrives as a raw Byte array, not a String; turning it into text is left to
            ' the caller.
            pcName = CType(results(2),Byte())
            ulCalibrationStatus = CType(results(3),ULong)
            ulType = CType(results(4),ULong)
            ulFrequency = CType(results(5),ULong)
            ulImpedance = CType(results(6),ULong)
            dVeff = CType(results(7),Double)
            dSensibility = CType(results(8),Double)
            dRange = CType(results(9),Double)
            ' Slot 0 is read last, but it holds the call's Integer return code.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginTransducerGetTypeInformation(ByVal ulIndex As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only ulIndex is sent when the call starts; the nine values are collected later by
            ' EndTransducerGetTypeInformation.
            Return Me.BeginInvoke("TransducerGetTypeInformation", New Object() {ulIndex}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTransducerGetTypeInformation(ByVal asyncResult As System.IAsyncResult, ByRef ulTransducerSelectionIndex As ULong, ByRef pcName() As Byte, ByRef ulCalibrationStatus As ULong, ByRef ulType As ULong, ByRef ulFrequency As ULong, ByRef ulImpedance As ULong, ByRef dVeff As Double, ByRef dSensibility As Double, ByRef dRange As Double) As Integer
            ' Uses the same slot mapping as the synchronous method, so both methods must change
            ' together if the response layout changes.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ulTransducerSelectionIndex = CType(results(1),ULong)
            pcName = CType(results(2),Byte())
            ulCalibrationStatus = CType(results(3),ULong)
            ulType = CType(results(4),ULong)
            ulFrequency = CType(results(5),ULong)
            ulImpedance = CType(results(6),ULong)
            dVeff = CType(results(7),Double)
            dSensibility = CType(results(8),Double)
            dRange = CType(results(9),Double)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TransducerGetTypeInformationAsync(ByVal ulIndex As ULong)
            ' Convenience overload that passes Nothing as user state.
            Me.TransducerGetTypeInformationAsync(ulIndex, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TransducerGetTypeInformationAsync(ByVal ulIndex As ULong, ByVal userState As Object)
            If (Me.TransducerGetTypeInformationOperationCompleted Is Nothing) Then
                Me.TransducerGetTypeInformationOperationCompleted = AddressOf Me.OnTransducerGetTypeInformationOperationCompleted
            End If
            ' Sends the same one-item array as the synchronous call. The handler below builds the
            ' typed event from the raw results.
            Me.InvokeAsync("TransducerGetTypeInformation", New Object() {ulIndex}, Me.TransducerGetTypeInformationOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerGetTypeInformationOperationCompleted(ByVal arg As Object)
            ' Builds event arguments only when at least one handler is attached.
            If (Not (Me.TransducerGetTypeInformationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerGetTypeInformationCompleted(Me, New TransducerGetTypeInformationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function TransducerInitAndStartAutoRefresh(ByVal ulTransducerSelection As ULong, ByVal ulChannelMask As ULong, ByVal ulAverageMode As ULong, ByVal ulAverageValue As ULong, ByVal ulDivisionFactor As ULong, ByVal ulTriggerAction As ULong, ByVal ulHardwareTriggerCount As ULong, ByVal ulHardwareTriggerFilterTime As ULong, ByVal ulByTriggerNbrOfSeqToAcquire As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong, ByVal ulOption3 As ULong, ByVal ulOption4 As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' The thirteen ULong settings are sent in the listed order, from ulTransducerSelection
            ' to ulOption4, and Invoke matches array items to this method's parameters by
            ' position. syserrno is output only and is not part of the request.
            Dim results() As Object = Me.Invoke("TransducerInitAndStartAutoRefresh", New Object() {ulTransducerSelection, ulChannelMask, ulAverageMode, ulAverageValue, ulDivisionFactor, ulTriggerAction, ulHardwareTriggerCount, ulHardwareTriggerFilterTime, ulByTriggerNbrOfSeqToAcquire, ulOption1, ulOption2, ulOption3, ulOption4})
            ' Slot 1 holds syserrno, a second Integer error value that comes back next to the
            ' return code in slot 0.
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginTransducerInitAndStartAutoRefresh(ByVal ulTransducerSelection As ULong, ByVal ulChannelMask As ULong, ByVal ulAverageMode As ULong, ByVal ulAverageValue As ULong, ByVal ulDivisionFactor As ULong, ByVal ulTriggerAction As ULong, ByVal ulHardwareTriggerCount As ULong, ByVal ulHardwareTriggerFilterTime As ULong, ByVal ulByTriggerNbrOfSeqToAcquire As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong, ByVal ulOption3 As ULong, ByVal ulOption4 As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin, the synchronous method and the userState Async overload each build their own
            ' thirteen-item array. A new parameter has to be added in all three, in the same
            ' position.
            Return Me.BeginInvoke("TransducerInitAndStartAutoRefresh", New Object() {ulTransducerSelection, ulChannelMask, ulAverageMode, ulAverageValue, ulDivisionFactor, ulTriggerAction, ulHardwareTriggerCount, ulHardwareTriggerFilterTime, ulByTriggerNbrOfSeqToAcquire, ulOption1, ulOption2, ulOption3, ulOption4}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTransducerInitAndStartAutoRefresh(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            ' Only the return code and syserrno come back; none of the thirteen settings is
            ' echoed.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TransducerInitAndStartAutoRefreshAsync(ByVal ulTransducerSelection As ULong, ByVal ulChannelMask As ULong, ByVal ulAverageMode As ULong, ByVal ulAverageValue As ULong, ByVal ulDivisionFactor As ULong, ByVal ulTriggerAction As ULong, ByVal ulHardwareTriggerCount As ULong, ByVal ulHardwareTriggerFilterTime As ULong, ByVal ulByTriggerNbrOfSeqToAcquire As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong, ByVal ulOption3 As ULong, ByVal ulOption4 As ULong)
            ' Passes all thirteen settings through unchanged, with Nothing as user state.
            Me.TransducerInitAndStartAutoRefreshAsync(ulTransducerSelection, ulChannelMask, ulAverageMode, ulAverageValue, ulDivisionFactor, ulTriggerAction, ulHardwareTriggerCount, ulHardwareTriggerFilterTime, ulByTriggerNbrOfSeqToAcquire, ulOption1, ulOption2, ulOption3, ulOption4, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TransducerInitAndStartAutoRefreshAsync(ByVal ulTransducerSelection As ULong, ByVal ulChannelMask As ULong, ByVal ulAverageMode As ULong, ByVal ulAverageValue As ULong, ByVal ulDivisionFactor As ULong, ByVal ulTriggerAction As ULong, ByVal ulHardwareTriggerCount As ULong, ByVal ulHardwareTriggerFilterTime As ULong, ByVal ulByTriggerNbrOfSeqToAcquire As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong, ByVal ulOption3 As ULong, ByVal ulOption4 As ULong, ByVal userState As Object)
            If (Me.TransducerInitAndStartAutoRefreshOperationCompleted Is Nothing) Then
                Me.TransducerInitAndStartAutoRefreshOperationCompleted = AddressOf Me.OnTransducerInitAndStartAutoRefreshOperationCompleted
            End If
            ' Sends the same positional array as the synchronous method, with the shared
            ' completion callback.
            Me.InvokeAsync("TransducerInitAndStartAutoRefresh", New Object() {ulTransducerSelection, ulChannelMask, ulAverageMode, ulAverageValue, ulDivisionFactor, ulTriggerAction, ulHardwareTriggerCount, ulHardwareTriggerFilterTime, ulByTriggerNbrOfSeqToAcquire, ulOption1, ulOption2, ulOption3, ulOption4}, Me.TransducerInitAndStartAutoRefreshOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerInitAndStartAutoRefreshOperationCompleted(ByVal arg As Object)
            ' Skips building event arguments when no handler is attached to
            ' TransducerInitAndStartAutoRefreshCompleted.
            If (Not (Me.TransducerInitAndStartAutoRefreshCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerInitAndStartAutoRefreshCompleted(Me, New TransducerInitAndStartAutoRefreshCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function TransducerGetAutoRefreshValues(ByRef ulValue() As ULong) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Takes no inputs; all values come back as one ULong array in slot 1.
            Dim results() As Object = Me.Invoke("TransducerGetAutoRefreshValues", New Object(-1) {})
            ' ulValue is replaced by the array from the response rather than filled in, so any
            ' array the caller allocated is dropped. The new length is whatever the response
            ' carried, and a missing array leaves ulValue as Nothing.
            ulValue = CType(results(1),ULong())
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginTransducerGetAutoRefreshValues(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' No arguments go with the request; the array is collected by
            ' EndTransducerGetAutoRefreshValues.
            Return Me.BeginInvoke("TransducerGetAutoRefreshValues", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTransducerGetAutoRefreshValues(ByVal asyncResult As System.IAsyncResult, ByRef ulValue() As ULong) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Replaces the caller's array reference just as the synchronous method does.
            ulValue = CType(results(1),ULong())
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TransducerGetAutoRefreshValuesAsync()
            Me.TransducerGetAutoRefreshValuesAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TransducerGetAutoRefreshValuesAsync(ByVal userState As Object)
            If (Me.TransducerGetAutoRefreshValuesOperationCompleted Is Nothing) Then
                Me.TransducerGetAutoRefreshValuesOperationCompleted = AddressOf Me.OnTransducerGetAutoRefreshValuesOperationCompleted
            End If
            ' Completes through OnTransducerGetAutoRefreshValuesOperationCompleted, which
            ' republishes the raw results, including the array in slot 1.
            Me.InvokeAsync("TransducerGetAutoRefreshValues", New Object(-1) {}, Me.TransducerGetAutoRefreshValuesOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerGetAutoRefreshValuesOperationCompleted(ByVal arg As Object)
            If (Not (Me.TransducerGetAutoRefreshValuesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerGetAutoRefreshValuesCompleted(Me, New TransducerGetAutoRefreshValuesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function TransducerStopAndReleaseAutoRefresh(ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Sends no arguments; the result is only a return code and syserrno.
            Dim results() As Object = Me.Invoke("TransducerStopAndReleaseAutoRefresh", New Object(-1) {})
            ' syserrno is written only after Invoke succeeds; if the call throws, the caller's
            ' variable is left as it was.
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginTransducerStopAndReleaseAutoRefresh(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start without arguments; EndTransducerStopAndReleaseAutoRefresh gives
            ' back the two error values.
            Return Me.BeginInvoke("TransducerStopAndReleaseAutoRefresh", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTransducerStopAndReleaseAutoRefresh(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot 1 holds syserrno here as well, matching the synchronous method.
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TransducerStopAndReleaseAutoRefreshAsync()
            Me.TransducerStopAndReleaseAutoRefreshAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TransducerStopAndReleaseAutoRefreshAsync(ByVal userState As Object)
            If (Me.TransducerStopAndReleaseAutoRefreshOperationCompleted Is Nothing) Then
                Me.TransducerStopAndReleaseAutoRefreshOperationCompleted = AddressOf Me.OnTransducerStopAndReleaseAutoRefreshOperationCompleted
            End If
            ' Uses the callback stored in the field on the first call, so overlapping calls share
            ' the same completion handler.
            Me.InvokeAsync("TransducerStopAndReleaseAutoRefresh", New Object(-1) {}, Me.TransducerStopAndReleaseAutoRefreshOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerStopAndReleaseAutoRefreshOperationCompleted(ByVal arg As Object)
            ' Drops the completion silently when nothing is subscribed.
            If (Not (Me.TransducerStopAndReleaseAutoRefreshCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerStopAndReleaseAutoRefreshCompleted(Me, New TransducerStopAndReleaseAutoRefreshCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function TransducerInitAndStartSequence(ByVal ulTransducerSelection As ULong, ByVal ulNbrOfChannel As ULong, ByVal pulChannelList As unsignedLong16FixedArray, ByVal ulDivisionFactor As ULong, ByVal ulNbrOfSequence As ULong, ByVal ulNbrMaxSequenceToTransfer As ULong, ByVal ulDelayMode As ULong, ByVal ulDelayTimeUnit As ULong, ByVal ulDelayValue As ULong, ByVal ulTriggerAction As ULong, ByVal ulHardwareTriggerCount As ULong, ByVal ulHardwareTriggerFilterTime As ULong, ByVal ulByTriggerNbrOfSeqToAcquire As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong, ByVal ulOption3 As ULong, ByVal ulOption4 As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Seventeen values are sent by position. pulChannelList, in third place, is an object
            ' rather than a ULong and is handed to the serializer as it is; the other sixteen are
            ' ULong settings.
            Dim results() As Object = Me.Invoke("TransducerInitAndStartSequence", New Object() {ulTransducerSelection, ulNbrOfChannel, pulChannelList, ulDivisionFactor, ulNbrOfSequence, ulNbrMaxSequenceToTransfer, ulDelayMode, ulDelayTimeUnit, ulDelayValue, ulTriggerAction, ulHardwareTriggerCount, ulHardwareTriggerFilterTime, ulByTriggerNbrOfSeqToAcquire, ulOption1, ulOption2, ulOption3, ulOption4})
            ' As with the other start calls, only syserrno comes back besides the return code.
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginTransducerInitAndStartSequence(ByVal ulTransducerSelection As ULong, ByVal ulNbrOfChannel As ULong, ByVal pulChannelList As unsignedLong16FixedArray, ByVal ulDivisionFactor As ULong, ByVal ulNbrOfSequence As ULong, ByVal ulNbrMaxSequenceToTransfer As ULong, ByVal ulDelayMode As ULong, ByVal ulDelayTimeUnit As ULong, ByVal ulDelayValue As ULong, ByVal ulTriggerAction As ULong, ByVal ulHardwareTriggerCount As ULong, ByVal ulHardwareTriggerFilterTime As ULong, ByVal ulByTriggerNbrOfSeqToAcquire As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong, ByVal ulOption3 As ULong, ByVal ulOption4 As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form repeats the seventeen-item array and appends callback and asyncState,
            ' which are not sent to the service.
            Return Me.BeginInvoke("TransducerInitAndStartSequence", New Object() {ulTransducerSelection, ulNbrOfChannel, pulChannelList, ulDivisionFactor, ulNbrOfSequence, ulNbrMaxSequenceToTransfer, ulDelayMode, ulDelayTimeUnit, ulDelayValue, ulTriggerAction, ulHardwareTriggerCount, ulHardwareTriggerFilterTime, ulByTriggerNbrOfSeqToAcquire, ulOption1, ulOption2, ulOption3, ulOption4}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTransducerInitAndStartSequence(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unpacks slot 1 into syserrno, the same way the synchronous method does.
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TransducerInitAndStartSequenceAsync(ByVal ulTransducerSelection As ULong, ByVal ulNbrOfChannel As ULong, ByVal pulChannelList As unsignedLong16FixedArray, ByVal ulDivisionFactor As ULong, ByVal ulNbrOfSequence As ULong, ByVal ulNbrMaxSequenceToTransfer As ULong, ByVal ulDelayMode As ULong, ByVal ulDelayTimeUnit As ULong, ByVal ulDelayValue As ULong, ByVal ulTriggerAction As ULong, ByVal ulHardwareTriggerCount As ULong, ByVal ulHardwareTriggerFilterTime As ULong, ByVal ulByTriggerNbrOfSeqToAcquire As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong, ByVal ulOption3 As ULong, ByVal ulOption4 As ULong)
            ' Passes Nothing as user state after the seventeen settings.
            Me.TransducerInitAndStartSequenceAsync(ulTransducerSelection, ulNbrOfChannel, pulChannelList, ulDivisionFactor, ulNbrOfSequence, ulNbrMaxSequenceToTransfer, ulDelayMode, ulDelayTimeUnit, ulDelayValue, ulTriggerAction, ulHardwareTriggerCount, ulHardwareTriggerFilterTime, ulByTriggerNbrOfSeqToAcquire, ulOption1, ulOption2, ulOption3, ulOption4, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TransducerInitAndStartSequenceAsync(ByVal ulTransducerSelection As ULong, ByVal ulNbrOfChannel As ULong, ByVal pulChannelList As unsignedLong16FixedArray, ByVal ulDivisionFactor As ULong, ByVal ulNbrOfSequence As ULong, ByVal ulNbrMaxSequenceToTransfer As ULong, ByVal ulDelayMode As ULong, ByVal ulDelayTimeUnit As ULong, ByVal ulDelayValue As ULong, ByVal ulTriggerAction As ULong, ByVal ulHardwareTriggerCount As ULong, ByVal ulHardwareTriggerFilterTime As ULong, ByVal ulByTriggerNbrOfSeqToAcquire As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong, ByVal ulOption3 As ULong, ByVal ulOption4 As ULong, ByVal userState As Object)
            If (Me.TransducerInitAndStartSequenceOperationCompleted Is Nothing) Then
                Me.TransducerInitAndStartSequenceOperationCompleted = AddressOf Me.OnTransducerInitAndStartSequenceOperationCompleted
            End If
            ' Keep this array identical in order to the synchronous and Begin forms; a mismatch
            ' would send values in the wrong positions.
            Me.InvokeAsync("TransducerInitAndStartSequence", New Object() {ulTransducerSelection, ulNbrOfChannel, pulChannelList, ulDivisionFactor, ulNbrOfSequence, ulNbrMaxSequenceToTransfer, ulDelayMode, ulDelayTimeUnit, ulDelayValue, ulTriggerAction, ulHardwareTriggerCount, ulHardwareTriggerFilterTime, ulByTriggerNbrOfSeqToAcquire, ulOption1, ulOption2, ulOption3, ulOption4}, Me.TransducerInitAndStartSequenceOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerInitAndStartSequenceOperationCompleted(ByVal arg As Object)
            ' Builds TransducerInitAndStartSequenceCompletedEventArgs only when a handler is
            ' attached.
            If (Not (Me.TransducerInitAndStartSequenceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerInitAndStartSequenceCompleted(Me, New TransducerInitAndStartSequenceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function TransducerStopAndReleaseSequence(ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Sends an empty array; the reply is a return code plus syserrno.
            Dim results() As Object = Me.Invoke("TransducerStopAndReleaseSequence", New Object(-1) {})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginTransducerStopAndReleaseSequence(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start with no inputs.
            Return Me.BeginInvoke("TransducerStopAndReleaseSequence", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTransducerStopAndReleaseSequence(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' syserrno comes from slot 1, as in the synchronous method.
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TransducerStopAndReleaseSequenceAsync()
            Me.TransducerStopAndReleaseSequenceAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TransducerStopAndReleaseSequenceAsync(ByVal userState As Object)
            If (Me.TransducerStopAndReleaseSequenceOperationCompleted Is Nothing) Then
                Me.TransducerStopAndReleaseSequenceOperationCompleted = AddressOf Me.OnTransducerStopAndReleaseSequenceOperationCompleted
            End If
            ' First use sets the callback field; later calls reuse it.
            Me.InvokeAsync("TransducerStopAndReleaseSequence", New Object(-1) {}, Me.TransducerStopAndReleaseSequenceOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerStopAndReleaseSequenceOperationCompleted(ByVal arg As Object)
            ' No subscriber means no event arguments are built and the results are discarded.
            If (Not (Me.TransducerStopAndReleaseSequenceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerStopAndReleaseSequenceCompleted(Me, New TransducerStopAndReleaseSequenceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function TransducerInitAndStartMinMaxAcquisition(ByVal ulTransducerSelection As ULong, ByVal ulChannelMask As ULong, ByVal ulDivisionFactor As ULong, ByVal ulStopChannelMask As ULong, ByVal ulStopCondition As ULong, ByVal ulStopValue As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong, ByVal ulOption3 As ULong, ByVal ulOption4 As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Ten ULong values are sent by position, from ulTransducerSelection to ulOption4.
            Dim results() As Object = Me.Invoke("TransducerInitAndStartMinMaxAcquisition", New Object() {ulTransducerSelection, ulChannelMask, ulDivisionFactor, ulStopChannelMask, ulStopCondition, ulStopValue, ulOption1, ulOption2, ulOption3, ulOption4})
            ' Slot 1 is syserrno; slot 0, returned next, is the Integer return code.
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginTransducerInitAndStartMinMaxAcquisition(ByVal ulTransducerSelection As ULong, ByVal ulChannelMask As ULong, ByVal ulDivisionFactor As ULong, ByVal ulStopChannelMask As ULong, ByVal ulStopCondition As ULong, ByVal ulStopValue As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong, ByVal ulOption3 As ULong, ByVal ulOption4 As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The same ten-item array plus callback and asyncState, which stay on the client.
            Return Me.BeginInvoke("TransducerInitAndStartMinMaxAcquisition", New Object() {ulTransducerSelection, ulChannelMask, ulDivisionFactor, ulStopChannelMask, ulStopCondition, ulStopValue, ulOption1, ulOption2, ulOption3, ulOption4}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTransducerInitAndStartMinMaxAcquisition(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unpacks slot 1 into syserrno.
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TransducerInitAndStartMinMaxAcquisitionAsync(ByVal ulTransducerSelection As ULong, ByVal ulChannelMask As ULong, ByVal ulDivisionFactor As ULong, ByVal ulStopChannelMask As ULong, ByVal ulStopCondition As ULong, ByVal ulStopValue As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong, ByVal ulOption3 As ULong, ByVal ulOption4 As ULong)
            ' Passes Nothing as user state after the ten settings.
            Me.TransducerInitAndStartMinMaxAcquisitionAsync(ulTransducerSelection, ulChannelMask, ulDivisionFactor, ulStopChannelMask, ulStopCondition, ulStopValue, ulOption1, ulOption2, ulOption3, ulOption4, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TransducerInitAndStartMinMaxAcquisitionAsync(ByVal ulTransducerSelection As ULong, ByVal ulChannelMask As ULong, ByVal ulDivisionFactor As ULong, ByVal ulStopChannelMask As ULong, ByVal ulStopCondition As ULong, ByVal ulStopValue As ULong, ByVal ulOption1 As ULong, ByVal ulOption2 As ULong, ByVal ulOption3 As ULong, ByVal ulOption4 As ULong, ByVal userState As Object)
            If (Me.TransducerInitAndStartMinMaxAcquisitionOperationCompleted Is Nothing) Then
                Me.TransducerInitAndStartMinMaxAcquisitionOperationCompleted = AddressOf Me.OnTransducerInitAndStartMinMaxAcquisitionOperationCompleted
            End If
            ' The positional array here must match the synchronous and Begin forms.
            Me.InvokeAsync("TransducerInitAndStartMinMaxAcquisition", New Object() {ulTransducerSelection, ulChannelMask, ulDivisionFactor, ulStopChannelMask, ulStopCondition, ulStopValue, ulOption1, ulOption2, ulOption3, ulOption4}, Me.TransducerInitAndStartMinMaxAcquisitionOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerInitAndStartMinMaxAcquisitionOperationCompleted(ByVal arg As Object)
            ' Raises TransducerInitAndStartMinMaxAcquisitionCompleted only when it has a
            ' subscriber.
            If (Not (Me.TransducerInitAndStartMinMaxAcquisitionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerInitAndStartMinMaxAcquisitionCompleted(Me, New TransducerInitAndStartMinMaxAcquisitionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function TransducerGetMinMaxStatus(ByRef ulFlag As ULong, ByRef ulOverFlow As ULong, ByRef pulMinValues() As ULong, ByRef pulMaxValues() As ULong) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Takes no inputs and returns four out values plus the return code.
            Dim results() As Object = Me.Invoke("TransducerGetMinMaxStatus", New Object(-1) {})
            ' Slots 1 and 2 are scalar ULong values.
            ulFlag = CType(results(1),ULong)
            ulOverFlow = CType(results(2),ULong)
            ' Slots 3 and 4 are ULong arrays that replace the caller's array references. Their
            ' lengths come from the response and need not match each other or any array the caller
            ' allocated.
            pulMinValues = CType(results(3),ULong())
            pulMaxValues = CType(results(4),ULong())
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginTransducerGetMinMaxStatus(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start; EndTransducerGetMinMaxStatus collects all four values.
            Return Me.BeginInvoke("TransducerGetMinMaxStatus", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTransducerGetMinMaxStatus(ByVal asyncResult As System.IAsyncResult, ByRef ulFlag As ULong, ByRef ulOverFlow As ULong, ByRef pulMinValues() As ULong, ByRef pulMaxValues() As ULong) As Integer
            ' Uses the same four-slot mapping as the synchronous method.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ulFlag = CType(results(1),ULong)
            ulOverFlow = CType(results(2),ULong)
            pulMinValues = CType(results(3),ULong())
            pulMaxValues = CType(results(4),ULong())
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TransducerGetMinMaxStatusAsync()
            Me.TransducerGetMinMaxStatusAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TransducerGetMinMaxStatusAsync(ByVal userState As Object)
            If (Me.TransducerGetMinMaxStatusOperationCompleted Is Nothing) Then
                Me.TransducerGetMinMaxStatusOperationCompleted = AddressOf Me.OnTransducerGetMinMaxStatusOperationCompleted
            End If
            ' The completion passes the raw five-slot Results array on to the event arguments.
            Me.InvokeAsync("TransducerGetMinMaxStatus", New Object(-1) {}, Me.TransducerGetMinMaxStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerGetMinMaxStatusOperationCompleted(ByVal arg As Object)
            ' No subscriber means nothing is raised.
            If (Not (Me.TransducerGetMinMaxStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerGetMinMaxStatusCompleted(Me, New TransducerGetMinMaxStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function TransducerStopAndReleaseMinMaxAcquisition(ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Sends no arguments; returns a return code and syserrno.
            Dim results() As Object = Me.Invoke("TransducerStopAndReleaseMinMaxAcquisition", New Object(-1) {})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginTransducerStopAndReleaseMinMaxAcquisition(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start; collect the result with
            ' EndTransducerStopAndReleaseMinMaxAcquisition.
            Return Me.BeginInvoke("TransducerStopAndReleaseMinMaxAcquisition", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTransducerStopAndReleaseMinMaxAcquisition(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' syserrno comes from slot 1.
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TransducerStopAndReleaseMinMaxAcquisitionAsync()
            Me.TransducerStopAndReleaseMinMaxAcquisitionAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TransducerStopAndReleaseMinMaxAcquisitionAsync(ByVal userState As Object)
            If (Me.TransducerStopAndReleaseMinMaxAcquisitionOperationCompleted Is Nothing) Then
                Me.TransducerStopAndReleaseMinMaxAcquisitionOperationCompleted = AddressOf Me.OnTransducerStopAndReleaseMinMaxAcquisitionOperationCompleted
            End If
            ' The first call stores the callback; every later call reuses it.
            Me.InvokeAsync("TransducerStopAndReleaseMinMaxAcquisition", New Object(-1) {}, Me.TransducerStopAndReleaseMinMaxAcquisitionOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerStopAndReleaseMinMaxAcquisitionOperationCompleted(ByVal arg As Object)
            ' Builds event arguments only for an attached handler.
            If (Not (Me.TransducerStopAndReleaseMinMaxAcquisitionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerStopAndReleaseMinMaxAcquisitionCompleted(Me, New TransducerStopAndReleaseMinMaxAcquisitionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function TransducerInitPrimaryConnectionTest(ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Sends no arguments; returns the return code and syserrno.
            Dim results() As Object = Me.Invoke("TransducerInitPrimaryConnectionTest", New Object(-1) {})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginTransducerInitPrimaryConnectionTest(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start with an empty argument array.
            Return Me.BeginInvoke("TransducerInitPrimaryConnectionTest", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTransducerInitPrimaryConnectionTest(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' syserrno comes from slot 1.
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TransducerInitPrimaryConnectionTestAsync()
            Me.TransducerInitPrimaryConnectionTestAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TransducerInitPrimaryConnectionTestAsync(ByVal userState As Object)
            If (Me.TransducerInitPrimaryConnectionTestOperationCompleted Is Nothing) Then
                Me.TransducerInitPrimaryConnectionTestOperationCompleted = AddressOf Me.OnTransducerInitPrimaryConnectionTestOperationCompleted
            End If
            ' Completes through OnTransducerInitPrimaryConnectionTestOperationCompleted.
            Me.InvokeAsync("TransducerInitPrimaryConnectionTest", New Object(-1) {}, Me.TransducerInitPrimaryConnectionTestOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerInitPrimaryConnectionTestOperationCompleted(ByVal arg As Object)
            ' No subscriber means the completion is dropped.
            If (Not (Me.TransducerInitPrimaryConnectionTestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerInitPrimaryConnectionTestCompleted(Me, New TransducerInitPrimaryConnectionTestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function TransducerTestPrimaryConnection(ByRef ulValue As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' Unlike the Integer-returning calls, slot 0 here is a DefaultResponse object,
            ' serialized under the element name sResponse, and ulValue comes from slot 1.
            Dim results() As Object = Me.Invoke("TransducerTestPrimaryConnection", New Object(-1) {})
            ulValue = CType(results(1),ULong)
            ' The cast has to stay in step with the declared return type; the response's slot 0 is
            ' expected to hold a DefaultResponse instance.
            Return CType(results(0),DefaultResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginTransducerTestPrimaryConnection(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start; EndTransducerTestPrimaryConnection returns the DefaultResponse.
            Return Me.BeginInvoke("TransducerTestPrimaryConnection", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTransducerTestPrimaryConnection(ByVal asyncResult As System.IAsyncResult, ByRef ulValue As ULong) As DefaultResponse
            ' Returns a DefaultResponse rather than an Integer code, while the ULong still comes
            ' from slot 1.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ulValue = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TransducerTestPrimaryConnectionAsync()
            Me.TransducerTestPrimaryConnectionAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TransducerTestPrimaryConnectionAsync(ByVal userState As Object)
            If (Me.TransducerTestPrimaryConnectionOperationCompleted Is Nothing) Then
                Me.TransducerTestPrimaryConnectionOperationCompleted = AddressOf Me.OnTransducerTestPrimaryConnectionOperationCompleted
            End If
            ' Shares the stored completion callback among all calls of this operation.
            Me.InvokeAsync("TransducerTestPrimaryConnection", New Object(-1) {}, Me.TransducerTestPrimaryConnectionOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerTestPrimaryConnectionOperationCompleted(ByVal arg As Object)
            ' Raises the typed event only when a handler is attached.
            If (Not (Me.TransducerTestPrimaryConnectionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerTestPrimaryConnectionCompleted(Me, New TransducerTestPrimaryConnectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function TransducerTestPrimaryShortCircuit(ByRef ulValue As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' No inputs; the result has the same DefaultResponse-plus-ULong layout as
            ' TransducerTestPrimaryConnection.
            Dim results() As Object = Me.Invoke("TransducerTestPrimaryShortCircuit", New Object(-1) {})
            ulValue = CType(results(1),ULong)
            ' Slot 0 is cast to DefaultResponse, so a response with a different return type would
            ' fail here.
            Return CType(results(0),DefaultResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginTransducerTestPrimaryShortCircuit(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start with an empty argument array.
            Return Me.BeginInvoke("TransducerTestPrimaryShortCircuit", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTransducerTestPrimaryShortCircuit(ByVal asyncResult As System.IAsyncResult, ByRef ulValue As ULong) As DefaultResponse
            ' Unpacks the same two slots as the synchronous method.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ulValue = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TransducerTestPrimaryShortCircuitAsync()
            Me.TransducerTestPrimaryShortCircuitAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TransducerTestPrimaryShortCircuitAsync(ByVal userState As Object)
            If (Me.TransducerTestPrimaryShortCircuitOperationCompleted Is Nothing) Then
                Me.TransducerTestPrimaryShortCircuitOperationCompleted = AddressOf Me.OnTransducerTestPrimaryShortCircuitOperationCompleted
            End If
            ' Completes through OnTransducerTestPrimaryShortCircuitOperationCompleted.
            Me.InvokeAsync("TransducerTestPrimaryShortCircuit", New Object(-1) {}, Me.TransducerTestPrimaryShortCircuitOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerTestPrimaryShortCircuitOperationCompleted(ByVal arg As Object)
            ' A missing subscriber drops the completion.
            If (Not (Me.TransducerTestPrimaryShortCircuitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerTestPrimaryShortCircuitCompleted(Me, New TransducerTestPrimaryShortCircuitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function TransducerRearmPrimary(ByRef ulValue As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' No inputs; returns a DefaultResponse in slot 0 and a ULong in slot 1.
            Dim results() As Object = Me.Invoke("TransducerRearmPrimary", New Object(-1) {})
            ulValue = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginTransducerRearmPrimary(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start; EndTransducerRearmPrimary collects the result.
            Return Me.BeginInvoke("TransducerRearmPrimary", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTransducerRearmPrimary(ByVal asyncResult As System.IAsyncResult, ByRef ulValue As ULong) As DefaultResponse
            ' Same two-slot unpacking as the synchronous call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ulValue = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TransducerRearmPrimaryAsync()
            Me.TransducerRearmPrimaryAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TransducerRearmPrimaryAsync(ByVal userState As Object)
            If (Me.TransducerRearmPrimaryOperationCompleted Is Nothing) Then
                Me.TransducerRearmPrimaryOperationCompleted = AddressOf Me.OnTransducerRearmPrimaryOperationCompleted
            End If
            ' Reuses the callback stored in the field after the first call.
            Me.InvokeAsync("TransducerRearmPrimary", New Object(-1) {}, Me.TransducerRearmPrimaryOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerRearmPrimaryOperationCompleted(ByVal arg As Object)
            ' The event fires only when someone listens.
            If (Not (Me.TransducerRearmPrimaryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerRearmPrimaryCompleted(Me, New TransducerRearmPrimaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function TransducerTestSecondaryConnection(ByVal ulChannel As ULong, ByRef ulValue As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' ulChannel is the single input; the response layout is the DefaultResponse-plus-ULong
            ' pair.
            Dim results() As Object = Me.Invoke("TransducerTestSecondaryConnection", New Object() {ulChannel})
            ulValue = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginTransducerTestSecondaryConnection(ByVal ulChannel As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only ulChannel is sent; callback and asyncState stay on the client.
            Return Me.BeginInvoke("TransducerTestSecondaryConnection", New Object() {ulChannel}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTransducerTestSecondaryConnection(ByVal asyncResult As System.IAsyncResult, ByRef ulValue As ULong) As DefaultResponse
            ' Unpacks slot 1 into ulValue and returns slot 0 as DefaultResponse.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ulValue = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TransducerTestSecondaryConnectionAsync(ByVal ulChannel As ULong)
            ' Passes Nothing as user state along with the channel.
            Me.TransducerTestSecondaryConnectionAsync(ulChannel, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TransducerTestSecondaryConnectionAsync(ByVal ulChannel As ULong, ByVal userState As Object)
            If (Me.TransducerTestSecondaryConnectionOperationCompleted Is Nothing) Then
                Me.TransducerTestSecondaryConnectionOperationCompleted = AddressOf Me.OnTransducerTestSecondaryConnectionOperationCompleted
            End If
            ' Sends the one-item channel array with the shared completion callback.
            Me.InvokeAsync("TransducerTestSecondaryConnection", New Object() {ulChannel}, Me.TransducerTestSecondaryConnectionOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerTestSecondaryConnectionOperationCompleted(ByVal arg As Object)
            ' Builds event arguments only when TransducerTestSecondaryConnectionCompleted has
            ' handlers.
            If (Not (Me.TransducerTestSecondaryConnectionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerTestSecondaryConnectionCompleted(Me, New TransducerTestSecondaryConnectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function TransducerTestSecondaryShortCircuit(ByVal ulChannel As ULong, ByRef ulValue As ULong) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' Sends ulChannel as the only argument; the result layout matches
            ' TransducerTestSecondaryConnection.
            Dim results() As Object = Me.Invoke("TransducerTestSecondaryShortCircuit", New Object() {ulChannel})
            ulValue = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginTransducerTestSecondaryShortCircuit(ByVal ulChannel As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start carrying only the channel.
            Return Me.BeginInvoke("TransducerTestSecondaryShortCircuit", New Object() {ulChannel}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTransducerTestSecondaryShortCircuit(ByVal asyncResult As System.IAsyncResult, ByRef ulValue As ULong) As DefaultResponse
            ' Same slot mapping as the synchronous form.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ulValue = CType(results(1),ULong)
            Return CType(results(0),DefaultResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TransducerTestSecondaryShortCircuitAsync(ByVal ulChannel As ULong)
            Me.TransducerTestSecondaryShortCircuitAsync(ulChannel, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TransducerTestSecondaryShortCircuitAsync(ByVal ulChannel As ULong, ByVal userState As Object)
            If (Me.TransducerTestSecondaryShortCircuitOperationCompleted Is Nothing) Then
                Me.TransducerTestSecondaryShortCircuitOperationCompleted = AddressOf Me.OnTransducerTestSecondaryShortCircuitOperationCompleted
            End If
            ' The completion callback is created on the first call and reused afterwards.
            Me.InvokeAsync("TransducerTestSecondaryShortCircuit", New Object() {ulChannel}, Me.TransducerTestSecondaryShortCircuitOperationCompleted, userState)
        End Sub
        
        Private Sub OnTransducerTestSecondaryShortCircuitOperationCompleted(ByVal arg As Object)
            ' No subscriber means no event.
            If (Not (Me.TransducerTestSecondaryShortCircuitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransducerTestSecondaryShortCircuitCompleted(Me, New TransducerTestSecondaryShortCircuitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function CalibrationStart(ByVal ulTransducerIndex As ULong, ByVal ulChannel As ULong, ByVal dPosition As Double, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Three inputs are sent by position: the transducer index, the channel, and a Double
            ' position that is serialized as a floating-point value.
            Dim results() As Object = Me.Invoke("CalibrationStart", New Object() {ulTransducerIndex, ulChannel, dPosition})
            ' syserrno comes back in slot 1 next to the Integer return code.
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginCalibrationStart(ByVal ulTransducerIndex As ULong, ByVal ulChannel As ULong, ByVal dPosition As Double, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form sends the same three-item array.
            Return Me.BeginInvoke("CalibrationStart", New Object() {ulTransducerIndex, ulChannel, dPosition}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCalibrationStart(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unpacks slot 1 into syserrno.
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CalibrationStartAsync(ByVal ulTransducerIndex As ULong, ByVal ulChannel As ULong, ByVal dPosition As Double)
            ' Passes Nothing as user state after the three inputs.
            Me.CalibrationStartAsync(ulTransducerIndex, ulChannel, dPosition, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CalibrationStartAsync(ByVal ulTransducerIndex As ULong, ByVal ulChannel As ULong, ByVal dPosition As Double, ByVal userState As Object)
            If (Me.CalibrationStartOperationCompleted Is Nothing) Then
                Me.CalibrationStartOperationCompleted = AddressOf Me.OnCalibrationStartOperationCompleted
            End If
            ' The array order must match the synchronous and Begin forms.
            Me.InvokeAsync("CalibrationStart", New Object() {ulTransducerIndex, ulChannel, dPosition}, Me.CalibrationStartOperationCompleted, userState)
        End Sub
        
        Private Sub OnCalibrationStartOperationCompleted(ByVal arg As Object)
            ' Raises CalibrationStartCompleted only when it has a subscriber.
            If (Not (Me.CalibrationStartCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CalibrationStartCompleted(Me, New CalibrationStartCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function CalibrationStartWithPrimaryConnection(ByVal ulTransducerIndex As ULong, ByVal ulChannel As ULong, ByVal dPosition As Double, ByVal ulReserved As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Sends the same three values as CalibrationStart plus ulReserved in fourth position;
            ' all four go to the service.
            Dim results() As Object = Me.Invoke("CalibrationStartWithPrimaryConnection", New Object() {ulTransducerIndex, ulChannel, dPosition, ulReserved})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginCalibrationStartWithPrimaryConnection(ByVal ulTransducerIndex As ULong, ByVal ulChannel As ULong, ByVal dPosition As Double, ByVal ulReserved As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Four-item argument array plus callback and asyncState, which stay local.
            Return Me.BeginInvoke("CalibrationStartWithPrimaryConnection", New Object() {ulTransducerIndex, ulChannel, dPosition, ulReserved}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCalibrationStartWithPrimaryConnection(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' syserrno comes from slot 1.
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CalibrationStartWithPrimaryConnectionAsync(ByVal ulTransducerIndex As ULong, ByVal ulChannel As ULong, ByVal dPosition As Double, ByVal ulReserved As ULong)
            Me.CalibrationStartWithPrimaryConnectionAsync(ulTransducerIndex, ulChannel, dPosition, ulReserved, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CalibrationStartWithPrimaryConnectionAsync(ByVal ulTransducerIndex As ULong, ByVal ulChannel As ULong, ByVal dPosition As Double, ByVal ulReserved As ULong, ByVal userState As Object)
            If (Me.CalibrationStartWithPrimaryConnectionOperationCompleted Is Nothing) Then
                Me.CalibrationStartWithPrimaryConnectionOperationCompleted = AddressOf Me.OnCalibrationStartWithPrimaryConnectionOperationCompleted
            End If
            ' Keeps the four-item order identical to the synchronous form.
            Me.InvokeAsync("CalibrationStartWithPrimaryConnection", New Object() {ulTransducerIndex, ulChannel, dPosition, ulReserved}, Me.CalibrationStartWithPrimaryConnectionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCalibrationStartWithPrimaryConnectionOperationCompleted(ByVal arg As Object)
            ' Builds event arguments only for attached handlers.
            If (Not (Me.CalibrationStartWithPrimaryConnectionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CalibrationStartWithPrimaryConnectionCompleted(Me, New CalibrationStartWithPrimaryConnectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function CalibrationGetCurrentStatus(ByRef ulStatus As ULong, ByRef ulDigitalValue As ULong) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Takes no inputs and returns two ULong values after the return code.
            Dim results() As Object = Me.Invoke("CalibrationGetCurrentStatus", New Object(-1) {})
            ' Slot 1 fills ulStatus and slot 2 fills ulDigitalValue; swapping the indexes would
            ' swap their meanings without any error.
            ulStatus = CType(results(1),ULong)
            ulDigitalValue = CType(results(2),ULong)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginCalibrationGetCurrentStatus(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start; EndCalibrationGetCurrentStatus returns both values.
            Return Me.BeginInvoke("CalibrationGetCurrentStatus", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCalibrationGetCurrentStatus(ByVal asyncResult As System.IAsyncResult, ByRef ulStatus As ULong, ByRef ulDigitalValue As ULong) As Integer
            ' Same two-slot mapping as the synchronous method.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ulStatus = CType(results(1),ULong)
            ulDigitalValue = CType(results(2),ULong)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CalibrationGetCurrentStatusAsync()
            Me.CalibrationGetCurrentStatusAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CalibrationGetCurrentStatusAsync(ByVal userState As Object)
            If (Me.CalibrationGetCurrentStatusOperationCompleted Is Nothing) Then
                Me.CalibrationGetCurrentStatusOperationCompleted = AddressOf Me.OnCalibrationGetCurrentStatusOperationCompleted
            End If
            ' The completion delivers the raw three-slot Results array to the event arguments.
            Me.InvokeAsync("CalibrationGetCurrentStatus", New Object(-1) {}, Me.CalibrationGetCurrentStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnCalibrationGetCurrentStatusOperationCompleted(ByVal arg As Object)
            ' No subscriber means no event arguments are built.
            If (Not (Me.CalibrationGetCurrentStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CalibrationGetCurrentStatusCompleted(Me, New CalibrationGetCurrentStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function CalibrationNextStep(ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Sends no arguments; returns the return code and syserrno.
            Dim results() As Object = Me.Invoke("CalibrationNextStep", New Object(-1) {})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginCalibrationNextStep(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start with an empty argument array.
            Return Me.BeginInvoke("CalibrationNextStep", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCalibrationNextStep(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' syserrno comes from slot 1.
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CalibrationNextStepAsync()
            Me.CalibrationNextStepAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CalibrationNextStepAsync(ByVal userState As Object)
            If (Me.CalibrationNextStepOperationCompleted Is Nothing) Then
                Me.CalibrationNextStepOperationCompleted = AddressOf Me.OnCalibrationNextStepOperationCompleted
            End If
            ' Reuses the stored callback across calls.
            Me.InvokeAsync("CalibrationNextStep", New Object(-1) {}, Me.CalibrationNextStepOperationCompleted, userState)
        End Sub
        
        Private Sub OnCalibrationNextStepOperationCompleted(ByVal arg As Object)
            ' Fires CalibrationNextStepCompleted only when handled.
            If (Not (Me.CalibrationNextStepCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CalibrationNextStepCompleted(Me, New CalibrationNextStepCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function CalibrationBreak(ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Sends no arguments; the result is the return code and syserrno.
            Dim results() As Object = Me.Invoke("CalibrationBreak", New Object(-1) {})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginCalibrationBreak(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start; collect the result with EndCalibrationBreak.
            Return Me.BeginInvoke("CalibrationBreak", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCalibrationBreak(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' syserrno comes from slot 1.
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CalibrationBreakAsync()
            Me.CalibrationBreakAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CalibrationBreakAsync(ByVal userState As Object)
            If (Me.CalibrationBreakOperationCompleted Is Nothing) Then
                Me.CalibrationBreakOperationCompleted = AddressOf Me.OnCalibrationBreakOperationCompleted
            End If
            ' Completes through OnCalibrationBreakOperationCompleted.
            Me.InvokeAsync("CalibrationBreak", New Object(-1) {}, Me.CalibrationBreakOperationCompleted, userState)
        End Sub
        
        Private Sub OnCalibrationBreakOperationCompleted(ByVal arg As Object)
            ' A missing subscriber drops the completion.
            If (Not (Me.CalibrationBreakCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CalibrationBreakCompleted(Me, New CalibrationBreakCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function DataBaseGetNumberOfTransducers(ByRef ulValue As ULong) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' No inputs; a single ULong comes back in slot 1.
            Dim results() As Object = Me.Invoke("DataBaseGetNumberOfTransducers", New Object(-1) {})
            ulValue = CType(results(1),ULong)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginDataBaseGetNumberOfTransducers(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start with an empty argument array.
            Return Me.BeginInvoke("DataBaseGetNumberOfTransducers", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDataBaseGetNumberOfTransducers(ByVal asyncResult As System.IAsyncResult, ByRef ulValue As ULong) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' ulValue comes from slot 1, as in the synchronous method.
            ulValue = CType(results(1),ULong)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DataBaseGetNumberOfTransducersAsync()
            Me.DataBaseGetNumberOfTransducersAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DataBaseGetNumberOfTransducersAsync(ByVal userState As Object)
            If (Me.DataBaseGetNumberOfTransducersOperationCompleted Is Nothing) Then
                Me.DataBaseGetNumberOfTransducersOperationCompleted = AddressOf Me.OnDataBaseGetNumberOfTransducersOperationCompleted
            End If
            ' The first call creates the callback; later calls reuse it.
            Me.InvokeAsync("DataBaseGetNumberOfTransducers", New Object(-1) {}, Me.DataBaseGetNumberOfTransducersOperationCompleted, userState)
        End Sub
        
        Private Sub OnDataBaseGetNumberOfTransducersOperationCompleted(ByVal arg As Object)
            ' Raises the event only when it has handlers.
            If (Not (Me.DataBaseGetNumberOfTransducersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DataBaseGetNumberOfTransducersCompleted(Me, New DataBaseGetNumberOfTransducersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function DataBaseGetTransducerType(ByVal ulTransducerIndex As ULong, ByRef ulValue As ULong) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' ulTransducerIndex is the only input; one ULong comes back in slot 1.
            Dim results() As Object = Me.Invoke("DataBaseGetTransducerType", New Object() {ulTransducerIndex})
            ulValue = CType(results(1),ULong)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginDataBaseGetTransducerType(ByVal ulTransducerIndex As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only the index is sent with the asynchronous start.
            Return Me.BeginInvoke("DataBaseGetTransducerType", New Object() {ulTransducerIndex}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDataBaseGetTransducerType(ByVal asyncResult As System.IAsyncResult, ByRef ulValue As ULong) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same slot mapping as the synchronous call.
            ulValue = CType(results(1),ULong)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DataBaseGetTransducerTypeAsync(ByVal ulTransducerIndex As ULong)
            Me.DataBaseGetTransducerTypeAsync(ulTransducerIndex, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DataBaseGetTransducerTypeAsync(ByVal ulTransducerIndex As ULong, ByVal userState As Object)
            If (Me.DataBaseGetTransducerTypeOperationCompleted Is Nothing) Then
                Me.DataBaseGetTransducerTypeOperationCompleted = AddressOf Me.OnDataBaseGetTransducerTypeOperationCompleted
            End If
            ' Sends the one-item index array with the shared completion callback.
            Me.InvokeAsync("DataBaseGetTransducerType", New Object() {ulTransducerIndex}, Me.DataBaseGetTransducerTypeOperationCompleted, userState)
        End Sub
        
        Private Sub OnDataBaseGetTransducerTypeOperationCompleted(ByVal arg As Object)
            ' No subscriber means no event arguments.
            If (Not (Me.DataBaseGetTransducerTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DataBaseGetTransducerTypeCompleted(Me, New DataBaseGetTransducerTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function DataBaseGetTransducerInformation(ByVal ulTransducerIndex As ULong, ByRef cName() As Byte, ByRef ulCalibrate As ULong, ByRef ulType As ULong, ByRef ulFrequency As ULong, ByRef ulImpedance As ULong, ByRef dVeff As Double, ByRef dSensitivity As Double, ByRef dRange As Double) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Sends only the index. Unlike TransducerGetTypeInformation, the response has no
            ' selection index, so every field sits one slot earlier: the name in slot 1 and the
            ' range in slot 8.
            Dim results() As Object = Me.Invoke("DataBaseGetTransducerInformation", New Object() {ulTransducerIndex})
            ' The name arrives as a Byte array, the reverse of DataBaseAddTransducer, which sends
            ' it as a String.
            cName = CType(results(1),Byte())
            ulCalibrate = CType(results(2),ULong)
            ulType = CType(results(3),ULong)
            ulFrequency = CType(results(4),ULong)
            ulImpedance = CType(results(5),ULong)
            dVeff = CType(results(6),Double)
            dSensitivity = CType(results(7),Double)
            dRange = CType(results(8),Double)
            ' Slot 0, read last, is the Integer return code.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginDataBaseGetTransducerInformation(ByVal ulTransducerIndex As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only the index is sent; the eight values are collected by
            ' EndDataBaseGetTransducerInformation.
            Return Me.BeginInvoke("DataBaseGetTransducerInformation", New Object() {ulTransducerIndex}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDataBaseGetTransducerInformation(ByVal asyncResult As System.IAsyncResult, ByRef cName() As Byte, ByRef ulCalibrate As ULong, ByRef ulType As ULong, ByRef ulFrequency As ULong, ByRef ulImpedance As ULong, ByRef dVeff As Double, ByRef dSensitivity As Double, ByRef dRange As Double) As Integer
            ' The slot indexes here must match the synchronous method, slots 1 to 8 in the same
            ' order.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            cName = CType(results(1),Byte())
            ulCalibrate = CType(results(2),ULong)
            ulType = CType(results(3),ULong)
            ulFrequency = CType(results(4),ULong)
            ulImpedance = CType(results(5),ULong)
            dVeff = CType(results(6),Double)
            dSensitivity = CType(results(7),Double)
            dRange = CType(results(8),Double)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DataBaseGetTransducerInformationAsync(ByVal ulTransducerIndex As ULong)
            Me.DataBaseGetTransducerInformationAsync(ulTransducerIndex, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DataBaseGetTransducerInformationAsync(ByVal ulTransducerIndex As ULong, ByVal userState As Object)
            If (Me.DataBaseGetTransducerInformationOperationCompleted Is Nothing) Then
                Me.DataBaseGetTransducerInformationOperationCompleted = AddressOf Me.OnDataBaseGetTransducerInformationOperationCompleted
            End If
            ' The completion passes the raw nine-slot Results array to the event arguments.
            Me.InvokeAsync("DataBaseGetTransducerInformation", New Object() {ulTransducerIndex}, Me.DataBaseGetTransducerInformationOperationCompleted, userState)
        End Sub
        
        Private Sub OnDataBaseGetTransducerInformationOperationCompleted(ByVal arg As Object)
            ' Builds event arguments only for attached handlers.
            If (Not (Me.DataBaseGetTransducerInformationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DataBaseGetTransducerInformationCompleted(Me, New DataBaseGetTransducerInformationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function DataBaseAddTransducer(ByVal ulTransducerIndex As ULong, ByVal cName As String, ByVal ulType As ULong, ByVal ulFrequency As ULong, ByVal ulImpedance As ULong, ByVal dVeff As Double, ByVal dSensitivity As Double, ByVal dRange As Double, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Eight values are sent by position, with cName as a String in second place and the
            ' three Double values last. No calibration field is sent, although the read side
            ' returns one.
            Dim results() As Object = Me.Invoke("DataBaseAddTransducer", New Object() {ulTransducerIndex, cName, ulType, ulFrequency, ulImpedance, dVeff, dSensitivity, dRange})
            ' Only syserrno and the return code come back; the stored record is not echoed.
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginDataBaseAddTransducer(ByVal ulTransducerIndex As ULong, ByVal cName As String, ByVal ulType As ULong, ByVal ulFrequency As ULong, ByVal ulImpedance As ULong, ByVal dVeff As Double, ByVal dSensitivity As Double, ByVal dRange As Double, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form repeats the eight-item array, and callback and asyncState stay local.
            Return Me.BeginInvoke("DataBaseAddTransducer", New Object() {ulTransducerIndex, cName, ulType, ulFrequency, ulImpedance, dVeff, dSensitivity, dRange}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDataBaseAddTransducer(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' syserrno comes from slot 1.
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DataBaseAddTransducerAsync(ByVal ulTransducerIndex As ULong, ByVal cName As String, ByVal ulType As ULong, ByVal ulFrequency As ULong, ByVal ulImpedance As ULong, ByVal dVeff As Double, ByVal dSensitivity As Double, ByVal dRange As Double)
            ' Passes Nothing as user state after the eight fields.
            Me.DataBaseAddTransducerAsync(ulTransducerIndex, cName, ulType, ulFrequency, ulImpedance, dVeff, dSensitivity, dRange, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DataBaseAddTransducerAsync(ByVal ulTransducerIndex As ULong, ByVal cName As String, ByVal ulType As ULong, ByVal ulFrequency As ULong, ByVal ulImpedance As ULong, ByVal dVeff As Double, ByVal dSensitivity As Double, ByVal dRange As Double, ByVal userState As Object)
            If (Me.DataBaseAddTransducerOperationCompleted Is Nothing) Then
                Me.DataBaseAddTransducerOperationCompleted = AddressOf Me.OnDataBaseAddTransducerOperationCompleted
            End If
            ' The array order must match the synchronous and Begin forms, or fields would be
            ' stored under the wrong names.
            Me.InvokeAsync("DataBaseAddTransducer", New Object() {ulTransducerIndex, cName, ulType, ulFrequency, ulImpedance, dVeff, dSensitivity, dRange}, Me.DataBaseAddTransducerOperationCompleted, userState)
        End Sub
        
        Private Sub OnDataBaseAddTransducerOperationCompleted(ByVal arg As Object)
            ' Raises DataBaseAddTransducerCompleted only when handled.
            If (Not (Me.DataBaseAddTransducerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DataBaseAddTransducerCompleted(Me, New DataBaseAddTransducerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function DataBaseDelTransducer(ByVal ulTransducerIndex As ULong, ByRef syserrno As Integer) As <System.Xml.Serialization.SoapElementAttribute("iReturnValue")> Integer
            ' Sends only the index; returns the return code and syserrno.
            Dim results() As Object = Me.Invoke("DataBaseDelTransducer", New Object() {ulTransducerIndex})
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginDataBaseDelTransducer(ByVal ulTransducerIndex As ULong, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start carrying only the index.
            Return Me.BeginInvoke("DataBaseDelTransducer", New Object() {ulTransducerIndex}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDataBaseDelTransducer(ByVal asyncResult As System.IAsyncResult, ByRef syserrno As Integer) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' syserrno comes from slot 1.
            syserrno = CType(results(1),Integer)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DataBaseDelTransducerAsync(ByVal ulTransducerIndex As ULong)
            Me.DataBaseDelTransducerAsync(ulTransducerIndex, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DataBaseDelTransducerAsync(ByVal ulTransducerIndex As ULong, ByVal userState As Object)
            If (Me.DataBaseDelTransducerOperationCompleted Is Nothing) Then
                Me.DataBaseDelTransducerOperationCompleted = AddressOf Me.OnDataBaseDelTransducerOperationCompleted
            End If
            ' Reuses the completion callback stored on the first call.
            Me.InvokeAsync("DataBaseDelTransducer", New Object() {ulTransducerIndex}, Me.DataBaseDelTransducerOperationCompleted, userState)
        End Sub
        
        Private Sub OnDataBaseDelTransducerOperationCompleted(ByVal arg As Object)
            ' No subscriber means the completion is dropped.
            If (Not (Me.DataBaseDelTransducerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DataBaseDelTransducerCompleted(Me, New DataBaseDelTransducerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://tempuri.org/MX370x.xsd", ResponseNamespace:="http://tempuri.org/MX370x.xsd")>  _
        Public Function DataBaseSaveTransducers(ByRef sArray() As Byte) As <System.Xml.Serialization.SoapElementAttribute("sResponse")> DefaultResponse
            ' Sends no arguments. Slot 0 is a DefaultResponse rather than an Integer, and slot 1
            ' is a Byte array.
            Dim results() As Object = Me.Invoke("DataBaseSaveTransducers", New Object(-1) {})
            ' sArray is replaced by the array from the response, so any buffer the caller passed
            ' is dropped and the length is whatever came back.
            sArray = CType(results(1),Byte())
            Return CType(results(0),DefaultResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginDataBaseSaveTransducers(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start; EndDataBaseSaveTransducers returns the DefaultResponse and the
            ' byte array.
            Return Me.BeginInvoke("DataBaseSaveTransducers", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDataBaseSaveTransducers(ByVal asyncResult As System.IAsyncResult, ByRef sArray() As Byte) As DefaultResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same two-slot mapping as the synchronous method.
            sArray = CType(results(1),Byte())
            Return CType(results(0),DefaultResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DataBaseSaveTransducersAsync()
            Me.DataBaseSaveTransducersAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DataBaseSaveTransducersAsync(ByVal userState As Object)
            If (Me.DataBaseSaveTransducersOperationCompleted Is Nothing) Then
                Me.DataBaseSaveTransducersOperationCompleted = AddressOf Me.OnDataBaseSaveTransducersOperationCompleted
            End If
            ' Completes through OnDataBaseSaveTransducersOperationCompleted.
            Me.InvokeAsync("DataBaseSaveTransducers", New Object(-1) {}, Me.DataBaseSaveTransducersOperationCompleted, userState)
        End Sub
        
        Private Sub OnDataBaseSaveTransducersOperationCompleted(ByVal arg As Object)
            ' Fires the event only when someone has subscribed.
            If (Not (Me.DataBaseSaveTransducersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DataBaseSaveTransducersCompleted(Me, New DataBaseSaveTransducersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base class, which cancels the pending event-based call started with
            ' this userState. The object must be the one given to an ...Async overload, so calls
            ' started with Nothing cannot be told apart here.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an address counts as local for the credential rules above: the host must
        ''' be localhost, compared ordinally and ignoring case, and the port must be 1024 or higher.
        ''' For example, a localhost address on port 8080 counts as local; one on port 80, or a
        ''' loopback IP address on port 8080, does not.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing, or the String.Empty instance, returns False before any parsing. Other
            ' strings go to System.Uri, which throws on text it cannot parse.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both tests must pass. The port check comes first, but AndAlso only changes how many
            ' tests run, not the result.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Any other host, or any port below 1024, falls through to False.
            Return false
        End Function
    End Class
    
End Namespace
