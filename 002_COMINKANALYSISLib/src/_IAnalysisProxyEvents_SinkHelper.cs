/*
 * Receives the eleven proxy callbacks defined by _IAnalysisProxyEvents and forwards each one, with
 * its arguments unchanged, to a public delegate field of matching shape. A null field turns that
 * callback into a plain return, so subscribers can handle just the events they care about. Owning
 * code sets the fields directly; the internal constructor clears all of them and limits creation
 * to this assembly. The callbacks are independent: none reads another's field or keeps state
 * between calls.
 */
namespace COMINKANALYSISLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    /// <summary>
    /// With no class interface generated, COM reaches this object only through
    /// _IAnalysisProxyEvents, and FHidden keeps the type out of type-library browsing.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _IAnalysisProxyEvents_SinkHelper : _IAnalysisProxyEvents
    {
        public _IAnalysisProxyEvents_InkAnalyzerStateChangingEventHandler m_InkAnalyzerStateChangingDelegate;
        public _IAnalysisProxyEvents_ContextNodePropertiesUpdatedEventHandler m_ContextNodePropertiesUpdatedDelegate;
        public _IAnalysisProxyEvents_PopulateContextNodeEventHandler m_PopulateContextNodeDelegate;
        public _IAnalysisProxyEvents_ContextNodeCreatedEventHandler m_ContextNodeCreatedDelegate;
        public _IAnalysisProxyEvents_ContextNodeDeletingEventHandler m_ContextNodeDeletingDelegate;
        public _IAnalysisProxyEvents_ContextNodeReparentingEventHandler m_ContextNodeReparentingDelegate;
        public _IAnalysisProxyEvents_ContextNodeMovingToPositionEventHandler m_ContextNodeMovingToPositionDelegate;
        public _IAnalysisProxyEvents_StrokesReparentedEventHandler m_StrokesReparentedDelegate;
        public _IAnalysisProxyEvents_NewStrokesLoadedEventHandler m_NewStrokesLoadedDelegate;
        public _IAnalysisProxyEvents_ContextNodeLinkAddingEventHandler m_ContextNodeLinkAddingDelegate;
        public _IAnalysisProxyEvents_ContextNodeLinkDeletingEventHandler m_ContextNodeLinkDeletingDelegate;
        /// <summary>
        /// An int that this class never reads; it is zeroed together with the delegates when the
        /// object is built.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Every callback from here on follows one pattern: test the field once, call it with the
        /// same arguments in the same order, and return. An exception thrown by a handler is not
        /// caught here and goes back to the caller.
        /// </summary>
        public void InkAnalyzerStateChanging(InkAnalyzer analyzer)
        {
            if (this.m_InkAnalyzerStateChangingDelegate != null)
            {
                this.m_InkAnalyzerStateChangingDelegate(analyzer);
                return;
            }
        }
        /// <summary>
        /// propertyIds is passed on by ref, so the handler works with the caller's own Guid
        /// variable and not a copy; propertyCount goes through untouched.
        /// </summary>
        public void ContextNodePropertiesUpdated(InkAnalyzer analyzer, IContextNode node, uint propertyCount, ref Guid propertyIds)
        {
            if (this.m_ContextNodePropertiesUpdatedDelegate != null)
            {
                this.m_ContextNodePropertiesUpdatedDelegate(analyzer, node, propertyCount, ref propertyIds);
                return;
            }
        }

        /// <summary>
        /// The populated flag is passed through as given, with no check or change here.
        /// </summary>
        public void PopulateContextNode(InkAnalyzer analyzer, IContextNode node, bool populated)
        {
            if (this.m_PopulateContextNodeDelegate != null)
            {
                this.m_PopulateContextNodeDelegate(analyzer, node, populated);
                return;
            }
        }

        public void ContextNodeCreated(InkAnalyzer analyzer, IContextNode node)
        {
            if (this.m_ContextNodeCreatedDelegate != null)
            {
                this.m_ContextNodeCreatedDelegate(analyzer, node);
                return;
            }
        }
        public void ContextNodeDeleting(InkAnalyzer analyzer, IContextNode node)
        {
            if (this.m_ContextNodeDeletingDelegate != null)
            {
                this.m_ContextNodeDeletingDelegate(analyzer, node);
                return;
            }
        }
        public void ContextNodeReparenting(InkAnalyzer analyzer, IContextNode node, IContextNode newParent)
        {
            if (this.m_ContextNodeReparentingDelegate != null)
            {
                this.m_ContextNodeReparentingDelegate(analyzer, node, newParent);
                return;
            }
        }
        /// <summary>
        /// position is a uint handed on as is; this method does no range check against parentNode's
        /// children, so any limits are left to the handler.
        /// </summary>
        public void ContextNodeMovingToPosition(InkAnalyzer analyzer, IContextNode node, IContextNode parentNode, uint position)
        {
            if (this.m_ContextNodeMovingToPositionDelegate != null)
            {
                this.m_ContextNodeMovingToPositionDelegate(analyzer, node, parentNode, position);
                return;
            }
        }

        /// <summary>
        /// The delegate takes newParent before oldParent, just as this method does, so any change
        /// to the order in one signature must be made in the other, or the two nodes would swap
        /// roles without any compile error.
        /// </summary>
        public void StrokesReparented(InkAnalyzer analyzer, uint strokeCount, ref int strokeIds, IContextNode newParent, IContextNode oldParent)
        {
            if (this.m_StrokesReparentedDelegate != null)
            {
                this.m_StrokesReparentedDelegate(analyzer, strokeCount, ref strokeIds, newParent, oldParent);
                return;
            }
        }
        /// <summary>
        /// strokeIds again goes by ref, so the handler shares the caller's variable; strokeCount
        /// and node pass through unchanged.
        /// </summary>
        public void NewStrokesLoaded(InkAnalyzer analyzer, uint strokeCount, ref int strokeIds, IContextNode node)
        {
            if (this.m_NewStrokesLoadedDelegate != null)
            {
                this.m_NewStrokesLoadedDelegate(analyzer, strokeCount, ref strokeIds, node);
                return;
            }
        }
        /// <summary>
        /// The link events below receive only the analyzer and the link, with nothing added or
        /// checked on the way.
        /// </summary>
        public void ContextNodeLinkAdding(InkAnalyzer analyzer, IContextLink link)
        {
            if (this.m_ContextNodeLinkAddingDelegate != null)
            {
                this.m_ContextNodeLinkAddingDelegate(analyzer, link);
                return;
            }
        }
        public void ContextNodeLinkDeleting(InkAnalyzer analyzer, IContextLink link)
        {
            if (this.m_ContextNodeLinkDeletingDelegate != null)
            {
                this.m_ContextNodeLinkDeletingDelegate(analyzer, link);
                return;
            }
        }

        /// <summary>
        /// All eleven delegates start null, so until a field is assigned its callback does nothing
        /// and raises no error.
        /// </summary>
        internal _IAnalysisProxyEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_InkAnalyzerStateChangingDelegate = null;
            this.m_ContextNodePropertiesUpdatedDelegate = null;
            this.m_PopulateContextNodeDelegate = null;
            this.m_ContextNodeCreatedDelegate = null;
            this.m_ContextNodeDeletingDelegate = null;
            this.m_ContextNodeReparentingDelegate = null;
            this.m_ContextNodeMovingToPositionDelegate = null;
            this.m_StrokesReparentedDelegate = null;
            this.m_NewStrokesLoadedDelegate = null;
            this.m_ContextNodeLinkAddingDelegate = null;
            this.m_ContextNodeLinkDeletingDelegate = null;
        }
    }
}
