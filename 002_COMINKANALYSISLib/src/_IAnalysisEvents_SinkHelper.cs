/*
 * Receives the five analysis event callbacks defined by _IAnalysisEvents and passes each one on to
 * a matching public delegate field. When that field is null the call simply returns, so no event
 * needs a subscriber. The fields are set directly by the code that owns the sink, and the internal
 * constructor means only this assembly can create one. The callbacks share no state with each
 * other beyond these fields.
 */
namespace COMINKANALYSISLib
{
    using System.Diagnostics;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    /// <summary>
    /// ClassInterfaceType.None makes COM see only the implemented event interface, with no
    /// generated class interface, and FHidden marks the type as hidden in the type library.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _IAnalysisEvents_SinkHelper : _IAnalysisEvents
    {
        public _IAnalysisEvents_ResultsUpdatedEventHandler m_ResultsUpdatedDelegate;
        public _IAnalysisEvents_IntermediateResultsUpdatedEventHandler m_IntermediateResultsUpdatedDelegate;
        public _IAnalysisEvents_ActivityEventHandler m_ActivityDelegate;
        public _IAnalysisEvents_UpdateStrokesCacheEventHandler m_UpdateStrokesCacheDelegate;
        public _IAnalysisEvents_ReadyToReconcileEventHandler m_ReadyToReconcileDelegate;
        /// <summary>
        /// An int that nothing in this class reads; the constructor starts it at zero.
        /// </summary>
        public int m_dwCookie;

        public void ResultsUpdated(InkAnalyzer analyzer, IAnalysisStatus status)
        {
            if (this.m_ResultsUpdatedDelegate != null)
            {
                this.m_ResultsUpdatedDelegate(analyzer, status);
                return;
            }
        }

        public void IntermediateResultsUpdated(InkAnalyzer analyzer, IAnalysisStatus status)
        {
            if (this.m_IntermediateResultsUpdatedDelegate != null)
            {
                this.m_IntermediateResultsUpdatedDelegate(analyzer, status);
                return;
            }
        }
        public void Activity()
        {
            if (this.m_ActivityDelegate != null)
            {
                this.m_ActivityDelegate();
                return;
            }
        }

        /// <summary>
        /// strokeIds is forwarded by ref, so the handler works on the caller's own variable rather
        /// than a copy, and any change it makes is seen by the caller.
        /// </summary>
        public void UpdateStrokesCache(uint strokeCount, ref int strokeIds)
        {
            if (this.m_UpdateStrokesCacheDelegate != null)
            {
                this.m_UpdateStrokesCacheDelegate(strokeCount, ref strokeIds);
                return;
            }
        }

        public void ReadyToReconcile()
        {
            if (this.m_ReadyToReconcileDelegate != null)
            {
                this.m_ReadyToReconcileDelegate();
                return;
            }
        }

        /// <summary>
        /// Every delegate starts null, so every callback is a silent no-op until its field is
        /// assigned.
        /// </summary>
        internal _IAnalysisEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ResultsUpdatedDelegate = null;
            this.m_IntermediateResultsUpdatedDelegate = null;
            this.m_ActivityDelegate = null;
            this.m_UpdateStrokesCacheDelegate = null;
            this.m_ReadyToReconcileDelegate = null;
        }
    }
}
