/*
 * Declares the SOAP-encoded data classes that the MX370x calls exchange and, for each module
 * operation, a completion delegate and an event-argument class in the event-based asynchronous
 * pattern. XmlSerializer maps the three data classes under SOAP encoding into the namespace named
 * by their SoapType attribute, and each public field becomes an element of the same name. Each
 * completion class passes only the exception, the cancel flag and the user state to
 * AsyncCompletedEventArgs and does not keep the results array its constructor receives. A handler
 * can therefore read Error, Cancelled and UserState, but no value the operation returned. The
 * constructors are internal, so only code in this assembly can build these arguments.
 */
namespace SetOffset.MX370x {
    using System.Xml.Serialization;

    /// <summary>
    /// What the module answers for the calls that report an errno: a nonzero iReturnValue of -1
    /// means that syserrno holds the errno.
    /// </summary>
    [SoapType(Namespace="http://tempuri.org/MX370x.xsd")]
    public class DefaultResponse {
        /// <summary>
        /// XmlSerializer matches this field to the reply element of the same name, and by default
        /// it skips elements it does not know. If this field or syserrno is renamed, its value is
        /// no longer read and stays 0.
        /// </summary>
        public int iReturnValue;
        public int syserrno;
    }

    /// <summary>
    /// The channel list of a sequence, one channel number a slot.
    /// </summary>
    [SoapType(Namespace="http://tempuri.org/MX370x.xsd")]
    public class unsignedLong16FixedArray {
        /// <summary>
        /// No length is set or checked here. XmlSerializer encodes as many items as the array
        /// holds, in array order, each as an unsigned 64-bit value.
        /// </summary>
        public ulong[] ulValue;
    }

    /// <summary>
    /// The offsets of TransducerSetOffset, one a channel, in mm.
    /// </summary>
    [SoapType(Namespace="http://tempuri.org/MX370x.xsd")]
    public class doubleArrayParam {
        /// <summary>
        /// XmlSerializer writes each double in the culture-independent XML Schema form, with a dot
        /// as the decimal separator, so the offsets sent do not depend on the local number format.
        /// </summary>
        public double[] dOffset;
    }

    /// <summary>
    /// Handler type for the completion of TransducerGetNbrOfType: sender is the object that raised
    /// the event, and e tells how the call ended. It is a multicast delegate, so if one handler in
    /// its list throws, the handlers after it are not called.
    /// </summary>
    public delegate void TransducerGetNbrOfTypeCompletedEventHandler(object sender, TransducerGetNbrOfTypeCompletedEventArgs e);

    /// <summary>
    /// Built on AsyncCompletedEventArgs. Error holds the exception the call ended with, or null,
    /// and Cancelled is true for a cancelled call. UserState is the object given when the call was
    /// started, which lets one handler tell apart several calls of the same operation in flight.
    /// </summary>
    public class TransducerGetNbrOfTypeCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        /// <summary>
        /// results is accepted but neither stored nor passed on. The exception, cancelled and
        /// userState arguments go to the base class unchanged.
        /// </summary>
        internal TransducerGetNbrOfTypeCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    /// <summary>
    /// Like each delegate here, this one returns void, so nothing one handler returns can change
    /// what the other handlers of the same event see.
    /// </summary>
    public delegate void TransducerInitAndStartAutoRefreshCompletedEventHandler(object sender, TransducerInitAndStartAutoRefreshCompletedEventArgs e);

    /// <summary>
    /// A handler learns from these arguments only whether the start call threw or was cancelled,
    /// not what the module answered to it.
    /// </summary>
    public class TransducerInitAndStartAutoRefreshCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal TransducerInitAndStartAutoRefreshCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    public delegate void TransducerGetAutoRefreshValuesCompletedEventHandler(object sender, TransducerGetAutoRefreshValuesCompletedEventArgs e);

    public class TransducerGetAutoRefreshValuesCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal TransducerGetAutoRefreshValuesCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    public delegate void TransducerStopAndReleaseAutoRefreshCompletedEventHandler(object sender, TransducerStopAndReleaseAutoRefreshCompletedEventArgs e);

    public class TransducerStopAndReleaseAutoRefreshCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal TransducerStopAndReleaseAutoRefreshCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    /// <summary>
    /// The start of a sequence and its stop (TransducerStopAndReleaseSequence, below) have separate
    /// delegate and argument types, so a caller hooks the two completions separately.
    /// </summary>
    public delegate void TransducerInitAndStartSequenceCompletedEventHandler(object sender, TransducerInitAndStartSequenceCompletedEventArgs e);

    public class TransducerInitAndStartSequenceCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal TransducerInitAndStartSequenceCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    public delegate void TransducerStopAndReleaseSequenceCompletedEventHandler(object sender, TransducerStopAndReleaseSequenceCompletedEventArgs e);

    public class TransducerStopAndReleaseSequenceCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal TransducerStopAndReleaseSequenceCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    public delegate void TransducerSetOffsetCompletedEventHandler(object sender, TransducerSetOffsetCompletedEventArgs e);

    /// <summary>
    /// The offsets for this call travel in a doubleArrayParam. These arguments report only whether
    /// the asynchronous call threw or was cancelled, not the iReturnValue or syserrno of the reply.
    /// </summary>
    public class TransducerSetOffsetCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal TransducerSetOffsetCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    /// <summary>
    /// Although this operation reads information about a type, a handler cannot reach that
    /// information through e, because the results array is dropped in the constructor below.
    /// </summary>
    public delegate void TransducerGetTypeInformationCompletedEventHandler(object sender, TransducerGetTypeInformationCompletedEventArgs e);

    public class TransducerGetTypeInformationCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal TransducerGetTypeInformationCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    public delegate void TransducerInitAndStartMinMaxAcquisitionCompletedEventHandler(object sender, TransducerInitAndStartMinMaxAcquisitionCompletedEventArgs e);

    public class TransducerInitAndStartMinMaxAcquisitionCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal TransducerInitAndStartMinMaxAcquisitionCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    /// <summary>
    /// Each completion class here is a distinct type even though none adds members, so a handler
    /// written against one delegate cannot be attached to another operation's event without
    /// adapting it.
    /// </summary>
    public delegate void TransducerGetMinMaxStatusCompletedEventHandler(object sender, TransducerGetMinMaxStatusCompletedEventArgs e);

    public class TransducerGetMinMaxStatusCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal TransducerGetMinMaxStatusCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    public delegate void TransducerStopAndReleaseMinMaxAcquisitionCompletedEventHandler(object sender, TransducerStopAndReleaseMinMaxAcquisitionCompletedEventArgs e);

    public class TransducerStopAndReleaseMinMaxAcquisitionCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal TransducerStopAndReleaseMinMaxAcquisitionCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    /// <summary>
    /// The connection and short-circuit test completions, from here down to
    /// TransducerTestSecondaryShortCircuit, all have this same form. Whatever the test finds is not
    /// carried, and only the outcome of the call itself is.
    /// </summary>
    public delegate void TransducerInitPrimaryConnectionTestCompletedEventHandler(object sender, TransducerInitPrimaryConnectionTestCompletedEventArgs e);

    public class TransducerInitPrimaryConnectionTestCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal TransducerInitPrimaryConnectionTestCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    public delegate void TransducerTestPrimaryConnectionCompletedEventHandler(object sender, TransducerTestPrimaryConnectionCompletedEventArgs e);

    public class TransducerTestPrimaryConnectionCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal TransducerTestPrimaryConnectionCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    public delegate void TransducerTestPrimaryShortCircuitCompletedEventHandler(object sender, TransducerTestPrimaryShortCircuitCompletedEventArgs e);

    public class TransducerTestPrimaryShortCircuitCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal TransducerTestPrimaryShortCircuitCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    public delegate void TransducerRearmPrimaryCompletedEventHandler(object sender, TransducerRearmPrimaryCompletedEventArgs e);

    public class TransducerRearmPrimaryCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal TransducerRearmPrimaryCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    public delegate void TransducerTestSecondaryConnectionCompletedEventHandler(object sender, TransducerTestSecondaryConnectionCompletedEventArgs e);

    public class TransducerTestSecondaryConnectionCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal TransducerTestSecondaryConnectionCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    public delegate void TransducerTestSecondaryShortCircuitCompletedEventHandler(object sender, TransducerTestSecondaryShortCircuitCompletedEventArgs e);

    public class TransducerTestSecondaryShortCircuitCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal TransducerTestSecondaryShortCircuitCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    /// <summary>
    /// CalibrationStart and CalibrationStartWithPrimaryConnection each get their own completion
    /// types, so code that waits for either start has to hook both events.
    /// </summary>
    public delegate void CalibrationStartCompletedEventHandler(object sender, CalibrationStartCompletedEventArgs e);

    public class CalibrationStartCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal CalibrationStartCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    public delegate void CalibrationStartWithPrimaryConnectionCompletedEventHandler(object sender, CalibrationStartWithPrimaryConnectionCompletedEventArgs e);

    public class CalibrationStartWithPrimaryConnectionCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal CalibrationStartWithPrimaryConnectionCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    public delegate void CalibrationGetCurrentStatusCompletedEventHandler(object sender, CalibrationGetCurrentStatusCompletedEventArgs e);

    public class CalibrationGetCurrentStatusCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal CalibrationGetCurrentStatusCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    /// <summary>
    /// Completion of CalibrationNextStep. Cancelled and Error are independent properties of the
    /// base class, so a handler should check both before treating the step as sent.
    /// </summary>
    public delegate void CalibrationNextStepCompletedEventHandler(object sender, CalibrationNextStepCompletedEventArgs e);

    public class CalibrationNextStepCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal CalibrationNextStepCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    public delegate void CalibrationBreakCompletedEventHandler(object sender, CalibrationBreakCompletedEventArgs e);

    public class CalibrationBreakCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal CalibrationBreakCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    /// <summary>
    /// The DataBase completions follow the same pattern: a count, a type or a record returned by
    /// these operations is not reachable from e.
    /// </summary>
    public delegate void DataBaseGetNumberOfTransducersCompletedEventHandler(object sender, DataBaseGetNumberOfTransducersCompletedEventArgs e);

    public class DataBaseGetNumberOfTransducersCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal DataBaseGetNumberOfTransducersCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    public delegate void DataBaseGetTransducerTypeCompletedEventHandler(object sender, DataBaseGetTransducerTypeCompletedEventArgs e);

    public class DataBaseGetTransducerTypeCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal DataBaseGetTransducerTypeCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    public delegate void DataBaseGetTransducerInformationCompletedEventHandler(object sender, DataBaseGetTransducerInformationCompletedEventArgs e);

    public class DataBaseGetTransducerInformationCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal DataBaseGetTransducerInformationCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    public delegate void DataBaseAddTransducerCompletedEventHandler(object sender, DataBaseAddTransducerCompletedEventArgs e);

    public class DataBaseAddTransducerCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal DataBaseAddTransducerCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    public delegate void DataBaseDelTransducerCompletedEventHandler(object sender, DataBaseDelTransducerCompletedEventArgs e);

    public class DataBaseDelTransducerCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal DataBaseDelTransducerCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

    /// <summary>
    /// Completion of DataBaseSaveTransducers, the last operation given a delegate and argument
    /// class here. Adding an operation means adding one more delegate and class of this same shape.
    /// </summary>
    public delegate void DataBaseSaveTransducersCompletedEventHandler(object sender, DataBaseSaveTransducersCompletedEventArgs e);

    public class DataBaseSaveTransducersCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {

        internal DataBaseSaveTransducersCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) :
                base(exception, cancelled, userState) {
        }
    }

}
