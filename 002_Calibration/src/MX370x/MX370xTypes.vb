Imports System.Xml.Serialization

Namespace MX370x

    ''' <summary>
    ''' What the module answers for the calls that report an errno: a nonzero iReturnValue of -1
    ''' means that syserrno holds the errno.
    ''' </summary>
    <SoapType([Namespace]:="http://tempuri.org/MX370x.xsd")> _
    Public Class DefaultResponse
        ''' <summary>
        ''' The XML serializer fills this from the response element of the same name. If that
        ''' element is absent, the field keeps its default of 0.
        ''' </summary>
        Public iReturnValue As Integer
        ''' <summary>
        ''' Read this only when iReturnValue is -1. The number is the iErrno that MXCommon.Strerror
        ''' takes to return the matching text as bytes; the diagnostic tests expect a failing call
        ''' to show as "-1 Invalid argument".
        ''' </summary>
        Public syserrno As Integer
    End Class

    ''' <summary>
    ''' The channel list of a sequence, one channel number a slot.
    ''' </summary>
    <SoapType([Namespace]:="http://tempuri.org/MX370x.xsd")> _
    Public Class unsignedLong16FixedArray
        ''' <summary>
        ''' This is a plain public array, so XmlSerializer writes one ULong element per slot. The
        ''' class does not limit the length; the caller sizes it to the channels the sequence uses.
        ''' </summary>
        Public ulValue() As ULong
    End Class

    ''' <summary>
    ''' A handler of this type runs once the call has finished. Check e.Error and e.Cancelled before
    ''' anything else, because the base class's RaiseExceptionIfNecessary throws for either one.
    ''' </summary>
    Public Delegate Sub TransducerGetNbrOfTypeCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerGetNbrOfTypeCompletedEventArgs)

    ''' <summary>
    ''' Its whole state is what AsyncCompletedEventArgs holds: Error, Cancelled and UserState. All
    ''' three are fixed when the object is built and are read-only afterwards.
    ''' </summary>
    Public Class TransducerGetNbrOfTypeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Friend limits construction to this assembly, so code elsewhere only ever receives
        ''' instances through a handler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' userState comes back unchanged as UserState. That is how one handler can tell apart
            ' several outstanding calls of the same operation.
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This follows the same completion pattern as the type count above. A handler subscribed here
    ''' receives only the type-information completions.
    ''' </summary>
    Public Delegate Sub TransducerGetTypeInformationCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerGetTypeInformationCompletedEventArgs)

    ''' <summary>
    ''' When Error is set, the call did not complete normally, and nothing else about its outcome
    ''' should be relied on.
    ''' </summary>
    Public Class TransducerGetTypeInformationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This is the first of three auto-refresh completions: init-and-start, get-values and
    ''' stop-and-release. Each has its own delegate, so a handler must be subscribed to each one it
    ''' wants.
    ''' </summary>
    Public Delegate Sub TransducerInitAndStartAutoRefreshCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerInitAndStartAutoRefreshCompletedEventArgs)

    ''' <summary>
    ''' A non-null Error here means the refresh cannot be assumed to be running. A later get-values
    ''' completion is the first evidence that it is.
    ''' </summary>
    Public Class TransducerInitAndStartAutoRefreshCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' These args carry no request data, so UserState is the only link between a values completion
    ''' and the request that caused it.
    ''' </summary>
    Public Delegate Sub TransducerGetAutoRefreshValuesCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerGetAutoRefreshValuesCompletedEventArgs)

    ''' <summary>
    ''' Cancelled reports that this one asynchronous call was cancelled. It says nothing about
    ''' whether the refresh on the module has stopped.
    ''' </summary>
    Public Class TransducerGetAutoRefreshValuesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This pairs with the init-and-start completion above. Only its Error tells whether the
    ''' release went through.
    ''' </summary>
    Public Delegate Sub TransducerStopAndReleaseAutoRefreshCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerStopAndReleaseAutoRefreshCompletedEventArgs)

    ''' <summary>
    ''' As with every args type here, read Error before anything else; a failed stop can leave the
    ''' refresh running.
    ''' </summary>
    Public Class TransducerStopAndReleaseAutoRefreshCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This is the sequence start completion. The channel list a sequence uses is the
    ''' unsignedLong16FixedArray declared above.
    ''' </summary>
    Public Delegate Sub TransducerInitAndStartSequenceCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerInitAndStartSequenceCompletedEventArgs)

    ''' <summary>
    ''' The constructor matches the others, so sequence completions can be told apart only by their
    ''' type and UserState.
    ''' </summary>
    Public Class TransducerInitAndStartSequenceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This pairs with the sequence start completion. A handler should check Error before treating
    ''' the sequence as released.
    ''' </summary>
    Public Delegate Sub TransducerStopAndReleaseSequenceCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerStopAndReleaseSequenceCompletedEventArgs)

    Public Class TransducerStopAndReleaseSequenceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This is the first of the min-max completions: init-and-start, status and stop-and-release,
    ''' each with its own handler type.
    ''' </summary>
    Public Delegate Sub TransducerInitAndStartMinMaxAcquisitionCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerInitAndStartMinMaxAcquisitionCompletedEventArgs)

    Public Class TransducerInitAndStartMinMaxAcquisitionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Status completions can arrive one per request. Matching them to requests again relies on
    ''' UserState.
    ''' </summary>
    Public Delegate Sub TransducerGetMinMaxStatusCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerGetMinMaxStatusCompletedEventArgs)

    Public Class TransducerGetMinMaxStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This closes the min-max trio. A failure shows only as Error, since no return value is kept
    ''' in these args.
    ''' </summary>
    Public Delegate Sub TransducerStopAndReleaseMinMaxAcquisitionCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerStopAndReleaseMinMaxAcquisitionCompletedEventArgs)

    Public Class TransducerStopAndReleaseMinMaxAcquisitionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This is the completion of the primary connection test's init call. In the diagnostic tests
    ''' that call precedes the primary connection test itself.
    ''' </summary>
    Public Delegate Sub TransducerInitPrimaryConnectionTestCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerInitPrimaryConnectionTestCompletedEventArgs)

    Public Class TransducerInitPrimaryConnectionTestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' The status the primary connection test answers is not part of these args. The synchronous
    ''' path is the one that shows it, as "Status :1" in the tests.
    ''' </summary>
    Public Delegate Sub TransducerTestPrimaryConnectionCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerTestPrimaryConnectionCompletedEventArgs)

    Public Class TransducerTestPrimaryConnectionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This is the completion of the primary short-circuit test. Its shape is identical to the
    ''' connection test's.
    ''' </summary>
    Public Delegate Sub TransducerTestPrimaryShortCircuitCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerTestPrimaryShortCircuitCompletedEventArgs)

    Public Class TransducerTestPrimaryShortCircuitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This is the completion of the rearm call. The diagnostic tests run rearm after the two
    ''' primary tests.
    ''' </summary>
    Public Delegate Sub TransducerRearmPrimaryCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerRearmPrimaryCompletedEventArgs)

    Public Class TransducerRearmPrimaryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Secondary tests take a channel. A refused channel shows as Error here, or as -1 with an
    ''' errno on the synchronous path.
    ''' </summary>
    Public Delegate Sub TransducerTestSecondaryConnectionCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerTestSecondaryConnectionCompletedEventArgs)

    Public Class TransducerTestSecondaryConnectionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This is the completion of the secondary short-circuit test, again one handler type per
    ''' operation.
    ''' </summary>
    Public Delegate Sub TransducerTestSecondaryShortCircuitCompletedEventHandler(ByVal sender As Object, ByVal e As TransducerTestSecondaryShortCircuitCompletedEventArgs)

    Public Class TransducerTestSecondaryShortCircuitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This is the calibration start completion. The calibration tests drive a run as start, then
    ''' next on each prompt, and may end it early with break.
    ''' </summary>
    Public Delegate Sub CalibrationStartCompletedEventHandler(ByVal sender As Object, ByVal e As CalibrationStartCompletedEventArgs)

    Public Class CalibrationStartCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This is the completion of the variant that starts calibration with the primary connection.
    ''' It has the same args shape as plain start.
    ''' </summary>
    Public Delegate Sub CalibrationStartWithPrimaryConnectionCompletedEventHandler(ByVal sender As Object, ByVal e As CalibrationStartWithPrimaryConnectionCompletedEventArgs)

    Public Class CalibrationStartWithPrimaryConnectionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Status completions carry no status value of their own here. Only Error, Cancelled and
    ''' UserState are available.
    ''' </summary>
    Public Delegate Sub CalibrationGetCurrentStatusCompletedEventHandler(ByVal sender As Object, ByVal e As CalibrationGetCurrentStatusCompletedEventArgs)

    Public Class CalibrationGetCurrentStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' There is one completion per next-step call. A run with several prompts produces several of
    ''' these.
    ''' </summary>
    Public Delegate Sub CalibrationNextStepCompletedEventHandler(ByVal sender As Object, ByVal e As CalibrationNextStepCompletedEventArgs)

    Public Class CalibrationNextStepCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This is the completion of break. After a break the calibration tests expect start to be
    ''' usable again.
    ''' </summary>
    Public Delegate Sub CalibrationBreakCompletedEventHandler(ByVal sender As Object, ByVal e As CalibrationBreakCompletedEventArgs)

    Public Class CalibrationBreakCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This is the first of the database completions: count, type, information, add, delete and
    ''' save.
    ''' </summary>
    Public Delegate Sub DataBaseGetNumberOfTransducersCompletedEventHandler(ByVal sender As Object, ByVal e As DataBaseGetNumberOfTransducersCompletedEventArgs)

    Public Class DataBaseGetNumberOfTransducersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This is the completion for reading one transducer type.
    ''' </summary>
    Public Delegate Sub DataBaseGetTransducerTypeCompletedEventHandler(ByVal sender As Object, ByVal e As DataBaseGetTransducerTypeCompletedEventArgs)

    Public Class DataBaseGetTransducerTypeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This is the completion for reading a transducer's information. The calibration tests read
    ''' "Calibration status" from that information after a run.
    ''' </summary>
    Public Delegate Sub DataBaseGetTransducerInformationCompletedEventHandler(ByVal sender As Object, ByVal e As DataBaseGetTransducerInformationCompletedEventArgs)

    Public Class DataBaseGetTransducerInformationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This is the completion of add. Its Error is the only sign of a failed add.
    ''' </summary>
    Public Delegate Sub DataBaseAddTransducerCompletedEventHandler(ByVal sender As Object, ByVal e As DataBaseAddTransducerCompletedEventArgs)

    Public Class DataBaseAddTransducerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This is the completion of delete, shaped like add.
    ''' </summary>
    Public Delegate Sub DataBaseDelTransducerCompletedEventHandler(ByVal sender As Object, ByVal e As DataBaseDelTransducerCompletedEventArgs)

    Public Class DataBaseDelTransducerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This is the completion of save. Adds and deletes are followed by this call in the operation
    ''' list, though nothing here enforces that order.
    ''' </summary>
    Public Delegate Sub DataBaseSaveTransducersCompletedEventHandler(ByVal sender As Object, ByVal e As DataBaseSaveTransducersCompletedEventArgs)

    Public Class DataBaseSaveTransducersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

End Namespace
