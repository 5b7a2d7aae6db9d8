/*
 * Declares the managed view of a COM callback interface whose methods report changes to an
 * analyzer, its context nodes, context links and stroke ids. It also declares one delegate per
 * callback and an event interface that exposes the callbacks as .NET events. The COM interface is
 * called by vtable slot, so its member order is part of the binary contract. Each delegate copies
 * its method's parameters and marshaling, so an event can hand the arguments over unchanged.
 * Clients subscribe through _IAnalysisProxyEvents_Event rather than implementing the raw
 * interface.
 */
namespace COMINKANALYSISLib {
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport declares a type that is defined in COM, and the runtime identifies it by the GUID
    /// below rather than by its name. InterfaceIsIUnknown makes it a plain vtable interface with no
    /// IDispatch slots, so each method is identified by its position after the three IUnknown
    /// slots. Inserting, removing or reordering methods shifts every later slot, and the native
    /// caller would then invoke the wrong method.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("70049599-2E75-3FEC-A597-C8191105F4FB")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    public interface _IAnalysisProxyEvents {
        
        /// <summary>
        /// This is the first slot after IUnknown. Every callback takes the analyzer as its first
        /// argument, marshaled as a COM interface pointer that the runtime wraps in a managed
        /// object. InAttribute marks each parameter as flowing only into the sink.
        /// </summary>
        void InkAnalyzerStateChanging([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer);
        
        /// <summary>
        /// ulPropertiesIdsCount is paired with pUpdatedProperties. Because it is declared ref, the
        /// marshaler hands over a reference to a single Guid, not an array. If the count is above
        /// one, any further Guids can only be reached by reading past that reference's address with
        /// unsafe code. This signature does not guarantee a valid Guid behind the reference when
        /// the count is zero.
        /// </summary>
        void ContextNodePropertiesUpdated([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pContextNodeUpdated, [System.Runtime.InteropServices.InAttribute()] uint ulPropertiesIdsCount, [System.Runtime.InteropServices.InAttribute()] ref System.Guid pUpdatedProperties);
        
        /// <summary>
        /// The bool has no MarshalAs, so it takes the COM interop default for bool, a two-byte
        /// VARIANT_BOOL. Adding a different MarshalAs here would change how the native value is
        /// read.
        /// </summary>
        void PopulateContextNode([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pContextNodeToPopulate, [System.Runtime.InteropServices.InAttribute()] bool bPopulateSubTree);
        
        /// <summary>
        /// This method takes only the analyzer and one node.
        /// </summary>
        void ContextNodeCreated([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pContextNodeCreated);
        
        /// <summary>
        /// It has the same parameter shape as ContextNodeCreated; the two differ only in slot
        /// position. Swapping their declarations would send creations to the deletion handler and
        /// deletions to the creation handler.
        /// </summary>
        void ContextNodeDeleting([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pContextNodeToBeDeleted);
        
        /// <summary>
        /// The new parent comes before the node being reparented. Both are IContextNode, so passing
        /// them in the wrong order would compile without error but swap their roles.
        /// </summary>
        void ContextNodeReparenting([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pNewParentContextNode, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pContextNodeToBeReparented);
        
        /// <summary>
        /// Here the node to move comes before its parent, the reverse of ContextNodeReparenting.
        /// ulNewIndex is unsigned, so a negative index cannot be represented.
        /// </summary>
        void ContextNodeMovingToPosition([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pSubnodeToMove, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pParentContextNode, [System.Runtime.InteropServices.InAttribute()] uint ulNewIndex);
        
        /// <summary>
        /// ulStrokeIdsCount and plStrokeIds use the same count-plus-reference pattern as the
        /// property Guids: the handler sees one int by reference, and the count tells how far the
        /// native data runs. The source node precedes the destination node, and both are
        /// IContextNode.
        /// </summary>
        void StrokesReparented([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [System.Runtime.InteropServices.InAttribute()] uint ulStrokeIdsCount, [System.Runtime.InteropServices.InAttribute()] ref int plStrokeIds, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pSourceContextNode, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pDestinationContextNode);
        
        /// <summary>
        /// This uses the same count and ref int pair as StrokesReparented, but it has a single node
        /// after them instead of a source and a destination.
        /// </summary>
        void NewStrokesLoaded([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [System.Runtime.InteropServices.InAttribute()] uint ulStrokeIdsCount, [System.Runtime.InteropServices.InAttribute()] ref int plStrokeIds, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pNodeWithStrokes);
        
        /// <summary>
        /// This callback and ContextNodeLinkDeleting carry an IContextLink instead of a context
        /// node. Only their slot order tells them apart.
        /// </summary>
        void ContextNodeLinkAdding([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextLink pContextLinkToBeAdded);
        
        /// <summary>
        /// This is the final slot. A new callback would have to be appended after it so that the
        /// existing slots keep their positions.
        /// </summary>
        void ContextNodeLinkDeleting([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextLink pContextLinkToBeDeleted);
    }
    
    /// <summary>
    /// Each delegate repeats the parameters and marshaling attributes of the interface method with
    /// the same name, so an event can pass the sink's arguments straight through. Any change to a
    /// method's signature has to be made in its delegate as well. ComVisible(false) keeps these
    /// managed-only types out of exported COM type information. Unlike the interface methods, the
    /// order of the delegate declarations carries no binary meaning.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _IAnalysisProxyEvents_ContextNodePropertiesUpdatedEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pContextNodeUpdated, [System.Runtime.InteropServices.InAttribute()] uint ulPropertiesIdsCount, [System.Runtime.InteropServices.InAttribute()] ref System.Guid pUpdatedProperties);
    
    /// <summary>
    /// This is the smallest handler shape, with only the analyzer argument.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _IAnalysisProxyEvents_InkAnalyzerStateChangingEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer);
    
    /// <summary>
    /// The handler receives the first stroke id by reference, along with the count. Any ids beyond
    /// the first are not copied into managed memory by this signature.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _IAnalysisProxyEvents_NewStrokesLoadedEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [System.Runtime.InteropServices.InAttribute()] uint ulStrokeIdsCount, [System.Runtime.InteropServices.InAttribute()] ref int plStrokeIds, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pNodeWithStrokes);
    
    /// <summary>
    /// The bool here keeps the same default marshaling as the interface method, so the two stay
    /// consistent without any attribute.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _IAnalysisProxyEvents_PopulateContextNodeEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pContextNodeToPopulate, [System.Runtime.InteropServices.InAttribute()] bool bPopulateSubTree);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _IAnalysisProxyEvents_ContextNodeCreatedEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pContextNodeCreated);
    
    /// <summary>
    /// This shape is the same as the created handler. The delegate types are still distinct, so one
    /// cannot be assigned to the other's event.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _IAnalysisProxyEvents_ContextNodeDeletingEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pContextNodeToBeDeleted);
    
    /// <summary>
    /// The parameter order follows the interface method: new parent first, then the node being
    /// reparented.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _IAnalysisProxyEvents_ContextNodeReparentingEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pNewParentContextNode, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pContextNodeToBeReparented);
    
    /// <summary>
    /// The parent and index follow the subnode, matching the interface method's order.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _IAnalysisProxyEvents_ContextNodeMovingToPositionEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pSubnodeToMove, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pParentContextNode, [System.Runtime.InteropServices.InAttribute()] uint ulNewIndex);
    
    /// <summary>
    /// This delegate holds the largest argument list in the file: the analyzer, the count, the
    /// first id by reference, and the source and destination nodes.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _IAnalysisProxyEvents_StrokesReparentedEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [System.Runtime.InteropServices.InAttribute()] uint ulStrokeIdsCount, [System.Runtime.InteropServices.InAttribute()] ref int plStrokeIds, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pSourceContextNode, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pDestinationContextNode);
    
    /// <summary>
    /// The link handlers take an IContextLink, matching their interface methods.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _IAnalysisProxyEvents_ContextNodeLinkAddingEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextLink pContextLinkToBeAdded);
    
    /// <summary>
    /// This is identical in shape to the link-adding handler but is a separate delegate type.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _IAnalysisProxyEvents_ContextNodeLinkDeletingEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextLink pContextLinkToBeDeleted);
    
    /// <summary>
    /// The .NET events of _IAnalysisProxyEvents, one per callback. Adding a handler goes to
    /// _IAnalysisProxyEvents_EventProvider, which advises a sink on the server's connection point.
    /// </summary>
    [System.Runtime.InteropServices.ComEventInterfaceAttribute(typeof(_IAnalysisProxyEvents), typeof(_IAnalysisProxyEvents_EventProvider))]
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public interface _IAnalysisProxyEvents_Event {
        /// <summary>
        /// Each event has the name of an _IAnalysisProxyEvents method and uses the delegate built
        /// from that method's signature. The order of the event declarations can be changed freely,
        /// unlike the interface's method order.
        /// </summary>
        event _IAnalysisProxyEvents_InkAnalyzerStateChangingEventHandler InkAnalyzerStateChanging;
        event _IAnalysisProxyEvents_ContextNodePropertiesUpdatedEventHandler ContextNodePropertiesUpdated;
        event _IAnalysisProxyEvents_PopulateContextNodeEventHandler PopulateContextNode;
        event _IAnalysisProxyEvents_ContextNodeCreatedEventHandler ContextNodeCreated;
        event _IAnalysisProxyEvents_ContextNodeDeletingEventHandler ContextNodeDeleting;
        event _IAnalysisProxyEvents_ContextNodeReparentingEventHandler ContextNodeReparenting;
        event _IAnalysisProxyEvents_ContextNodeMovingToPositionEventHandler ContextNodeMovingToPosition;
        /// <summary>
        /// The same-named interface method passes one stroke id by reference with a count, and this
        /// event hands them to its handler in the same form.
        /// </summary>
        event _IAnalysisProxyEvents_StrokesReparentedEventHandler StrokesReparented;
        event _IAnalysisProxyEvents_NewStrokesLoadedEventHandler NewStrokesLoaded;
        event _IAnalysisProxyEvents_ContextNodeLinkAddingEventHandler ContextNodeLinkAdding;
        /// <summary>
        /// Every callback of _IAnalysisProxyEvents has exactly one event here, so adding a callback
        /// requires a new delegate and a new event as well.
        /// </summary>
        event _IAnalysisProxyEvents_ContextNodeLinkDeletingEventHandler ContextNodeLinkDeleting;
    }
}
