/*
 * Declares the managed side of a COM ink-analysis server, made only of interop declarations with
 * no managed method bodies. InkAnalyzerClass is a creatable COM class whose extern methods the
 * runtime forwards to the server through the vtable interface IInkAnalyzer, marshaling each
 * argument as its attributes say. The enums cross the boundary as plain ints. _IAnalysisEvents and
 * its delegates carry calls from the server back into .NET events. A caller creates the object
 * with new InkAnalyzer() or new InkAnalyzerClass(), passes strokes as ids plus flat packet and
 * Guid arrays, runs analysis, and then reads nodes, alternates, text and saved results, while
 * results arrive in parallel through the events.
 */
namespace COMINKANALYSISLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Values travel across COM as plain ints, so each member must equal the server's number. The
    /// implicit members count up from the explicit 0: Underline is 1, Strikethrough 2, Highlight 3,
    /// ScratchOut 4, VerticalRange 5, Callout 6 and Enclosure 7. Inserting a member anywhere before
    /// Enclosure would silently shift every later implicit value by one.
    /// </summary>
    public enum SemanticType
    {
        SemanticType_None = 0,
        SemanticType_Underline,
        SemanticType_Strikethrough,
        SemanticType_Highlight,
        SemanticType_ScratchOut,
        SemanticType_VerticalRange,
        SemanticType_Callout,
        SemanticType_Enclosure,
        /// <summary>
        /// An explicit value restarts the count, so a member added right after Comment without its
        /// own value would get 101. Container is 200 and Connector 201.
        /// </summary>
        SemanticType_Comment = 100,
        SemanticType_Container = 200,
        SemanticType_Connector = 201
    };

    /// <summary>
    /// ComImport with the Guid makes new InkAnalyzerClass() a CoCreateInstance of that class id
    /// rather than a managed construction. TypeLibType 2 is TypeLibTypeFlags.FCanCreate, and
    /// ClassInterface 0 is ClassInterfaceType.None, so no class interface is generated.
    /// ComSourceInterfaces takes a single string of interface names, each ended by \0, with an
    /// extra \0 closing the list. Here it names exactly two source interfaces, and their events are
    /// redeclared at the bottom of the class.
    /// </summary>
    [ComImport, TypeLibType((short)2), ClassInterface((short)0), Guid("B4BAB526-5BA1-3C4D-AF21-CFDCD9AAF2D2"), ComSourceInterfaces("COMINKANALYSISLib._IAnalysisEvents\0COMINKANALYSISLib._IAnalysisProxyEvents\0\0")]
    public class InkAnalyzerClass : IInkAnalyzer, InkAnalyzer, _IAnalysisEvents_Event, _IAnalysisProxyEvents_Event
    {
        /// <summary>
        /// Each extern method is a stub the runtime fills in. A call goes out through the
        /// implemented interface member with the same name and signature. None of them uses
        /// PreserveSig, so a failing HRESULT from the server surfaces as an exception instead of a
        /// return value. For an out interface parameter like this one, the runtime wraps the
        /// returned pointer in a runtime callable wrapper, and a null pointer becomes null.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetDirtyRegion([MarshalAs(UnmanagedType.Interface)] out AnalysisRegion ppDirtyRegion);
        /// <summary>
        /// The region is marshaled as its COM interface pointer; a null reference goes across as a
        /// null pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetDirtyRegion([In, MarshalAs(UnmanagedType.Interface)] AnalysisRegion pDirtyRegion);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetStrokeType([In] int lStrokeId, [In] StrokeType StrokeType);
        /// <summary>
        /// ref int plStrokes passes the address of a single int, so callers hand over the first
        /// element of an array. For ids = {4, 9, 12}, the call is SetStrokesType(3, ref ids[0], t).
        /// The server learns the length only from ulStrokeIdCount, and nothing on the managed side
        /// checks that count against the array. With an empty array, ids[0] throws
        /// IndexOutOfRangeException before any call is made. The same count-plus-first-element rule
        /// holds for every such pair below.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetStrokesType([In] uint ulStrokeIdCount, [In] ref int plStrokes, [In] StrokeType StrokeType);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetStrokeType([In] int lStrokeId, out StrokeType pStrokeType);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetStrokeLanguageId([In] int lStrokeId, [In] int lLanguageId);
        /// <summary>
        /// One language id applies to the whole id list here, whereas SetStrokeLanguageId pairs one
        /// id with one stroke.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetStrokesLanguageId([In] uint ulStrokeIdCount, [In] ref int plStrokes, [In] int lStrokesLCID);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetStrokeLanguageId([In] int strokeId, out int plLanguageId);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetRootNode([MarshalAs(UnmanagedType.Interface)] out IContextNode ppRootNode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void BackgroundAnalyze();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Analyze([MarshalAs(UnmanagedType.Interface)] out IAnalysisStatus ppStatus);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void IsAnalyzing(out bool pbAnalyzing);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Reconcile();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void TransactionalReconcile([In] int lTimeLimit, out bool pbMoreToReconcile);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Abort([MarshalAs(UnmanagedType.Interface)] out AnalysisRegion ppAbortedRegion);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetInkAnalysisRecognizersByPriority([MarshalAs(UnmanagedType.Interface)] out IInkAnalysisRecognizers ppInkAnalysisRecognizers);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetRecognizedString([MarshalAs(UnmanagedType.BStr)] out string pbstrRecognizedString);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AddStroke([In] int lStrokeId, [In] uint ulStrokePacketDataCount, [In] ref int plStrokePacketData, [In] uint ulStrokePacketDescriptionCount, [In] ref Guid pStrokePacketDescriptionGuids, [MarshalAs(UnmanagedType.Interface)] out IContextNode ppContextNodeStrokeAddedTo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AddStrokes([In] uint ulStrokeIdsCount, [In] ref int plStrokeIds, [In] uint ulStrokePacketDescriptionCount, [In] ref Guid pStrokePacketDescriptionGuids, [In] ref uint pulPacketDataCountPerStroke, [In] ref int plStrokePacketData, [MarshalAs(UnmanagedType.Interface)] out IContextNode ppContextNodeStrokeAddedTo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AddStrokeForLanguage([In] int lStrokeId, [In] int lStrokeLCID, [In] uint ulStrokePacketDataCount, [In] ref int plStrokePacketData, [In] uint ulStrokePacketDescriptionCount, [In] ref Guid pStrokePacketDescriptionGuids, [MarshalAs(UnmanagedType.Interface)] out IContextNode ppContextNodeStrokeAddedTo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AddStrokesForLanguage([In] uint ulStrokeIdsCount, [In] ref int plIdofStrokesToAdd, [In] int lStrokesLCID, [In] uint ulStrokePacketDescriptionCount, [In] ref Guid pStrokePacketDescriptionGuids, [In] ref uint pulPacketDataCountPerStroke, [In] ref int plStrokePacketData, [MarshalAs(UnmanagedType.Interface)] out IContextNode ppContextNodeStrokeAddedTo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void ClearStrokeData([In] int lStrokeId);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void RemoveStroke([In] int lStrokeId);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void RemoveStrokes([In] uint ulStrokeIdCount, [In] ref int plStrokeIds);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void UpdateStrokesData([In] uint ulStrokeIdsCount, [In] ref int plStrokeIds, [In] uint ulStrokePacketDescriptionCount, [In] ref Guid pStrokePacketDescriptionGuids, [In] ref uint pulPacketDataCountPerStroke, [In] ref int plStrokePacketData);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetAnalysisModes(out AnalysisModes pAnalysisMode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetAnalysisModes([In] AnalysisModes analysisMode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void CreateAnalysisHint([MarshalAs(UnmanagedType.Interface)] out IContextNode ppAnalysisHint);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void DeleteAnalysisHint([In, MarshalAs(UnmanagedType.Interface)] IContextNode pHintToDelete);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetAnalysisHints([MarshalAs(UnmanagedType.Interface)] out IContextNodes ppAnalysisHints);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetAnalysisHintsByName([In, MarshalAs(UnmanagedType.BStr)] string hintName, [MarshalAs(UnmanagedType.Interface)] out IContextNodes ppAnalysisHints);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void CreateContextNodes([MarshalAs(UnmanagedType.Interface)] out IContextNodes ppContextNodes);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetAlternatesForContextNodes([In, MarshalAs(UnmanagedType.Interface)] IContextNodes pContextNodes, [In] uint ulMaximumAlternates, [MarshalAs(UnmanagedType.Interface)] out IAnalysisAlternates ppAlternates);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetAlternatesForStrokes([In] uint ulStrokeIdsCount, [In] ref int plStrokes, [In] uint ulMaximumAlternates, [MarshalAs(UnmanagedType.Interface)] out IAnalysisAlternates ppAlternates);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetAlternates([MarshalAs(UnmanagedType.Interface)] out IAnalysisAlternates ppAlternates);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void ModifyTopAlternate([In, MarshalAs(UnmanagedType.Interface)] IAnalysisAlternate pAlternate);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void ModifyTopAlternateWithConfirmation([In, MarshalAs(UnmanagedType.Interface)] IAnalysisAlternate alternate, [In] bool fconfirmAutomatically);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void CreateCustomRecognizer([In] ref Guid pInkAnalysisRecognizerId, [MarshalAs(UnmanagedType.Interface)] out IContextNode ppContextNode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AddStrokeToCustomRecognizer([In] int lStrokeId, [In] uint ulStrokePacketDataCount, [In] ref int plStrokePacketData, [In] uint ulStrokePacketDescriptionCount, [In] ref Guid pStrokePacketDescriptionGuids, [In, MarshalAs(UnmanagedType.Interface)] IContextNode pCustomRecognizer, [MarshalAs(UnmanagedType.Interface)] out IContextNode ppContextNodeStrokeAddedTo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AddStrokesToCustomRecognizer([In] uint ulStrokeIdsCount, [In] ref int plStrokeIds, [In] uint ulStrokePacketDescriptionCount, [In] ref Guid pStrokePacketDescriptionGuids, [In] ref uint pulPacketDataCountPerStroke, [In] ref int plStrokePacketData, [In, MarshalAs(UnmanagedType.Interface)] IContextNode pCustomRecognizer, [MarshalAs(UnmanagedType.Interface)] out IContextNode ppContextNodeStrokeAddedTo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void FindNode([In] ref Guid pId, [MarshalAs(UnmanagedType.Interface)] out IContextNode ppContextNodeFound);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void FindLeafNodes([MarshalAs(UnmanagedType.Interface)] out IContextNodes ppContextNodesFound);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void FindInkLeafNodesForStrokes([In] uint ulStrokeIdsCount, [In] ref int plStrokeIds, [MarshalAs(UnmanagedType.Interface)] out IContextNodes ppContextNodesFound);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void FindInkLeafNodes([MarshalAs(UnmanagedType.Interface)] out IContextNodes ppContextNodesFound);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void FindNodesOfType([In] ref Guid pNodeType, [MarshalAs(UnmanagedType.Interface)] out IContextNodes ppContextNodesFound);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void FindNodesOfTypeForStrokes([In] ref Guid pNodeType, [In] uint ulStrokeIdsCount, [In] ref int plStrokeIds, [MarshalAs(UnmanagedType.Interface)] out IContextNodes ppContextNodesFound);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void FindNodesOfTypeInSubTree([In] ref Guid pNodeType, [In, MarshalAs(UnmanagedType.Interface)] IContextNode pContextNodeToSearchFrom, [MarshalAs(UnmanagedType.Interface)] out IContextNodes ppContextNodesFound);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void FindNodesWithCallBack([In, MarshalAs(UnmanagedType.Interface)] IMatchesCriteriaCallBack pCriteria, [MarshalAs(UnmanagedType.Interface)] out IContextNodes ppContextNodesFound);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void FindNodesWithCallBackInSubTree([In, MarshalAs(UnmanagedType.Interface)] IMatchesCriteriaCallBack pCriteria, [In, MarshalAs(UnmanagedType.Interface)] IContextNode pContextNodeToSearchFrom, [MarshalAs(UnmanagedType.Interface)] out IContextNodes ppContextNodesFound);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void LoadResults([In] uint ulDataSize, [In] ref byte pbSerializedData, [In] uint ulStrokeIdsCount, [In] ref int plOriginalStrokeIds, [In] ref int plModifiedStrokeIds, out bool pfRetVal);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SaveResults([In] uint ulMappedStrokeIdsCount, [In] ref int plOriginalStrokeIds, [In] ref int plModifiedStrokeIds, [In, Out] ref uint pulSerializedDataSize, [Out] IntPtr ppbSerializedData);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SaveResultsForNodes([In] uint ulMappedStrokeIdsCount, [In] ref int plOriginalStrokeIds, [In] ref int plModifiedStrokeIds, [In, MarshalAs(UnmanagedType.Interface)] IContextNodes pContextNodes, [In, Out] ref uint pulSerializedDataSize, [Out] IntPtr ppbSerializedData);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SaveResultsForStrokes([In] uint ulMappedStrokeIdsCount, [In] ref int plOriginalStrokeIds, [In] ref int plModifiedStrokeIds, [In] uint ulStrokeIdCount, [In] ref int plStrokeIds, [In, Out] ref uint pulSerializedDataSize, [Out] IntPtr ppbSerializedData);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetNodesFromTextRange([In, Out] ref int plStart, [In, Out] ref int plLength, [MarshalAs(UnmanagedType.Interface)] out IContextNodes ppContextNodes, [In, MarshalAs(UnmanagedType.Interface)] IContextNodes pNodesToSearch = null);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetTextRangeFromNodes(out int plStart, out int plLength, [In, MarshalAs(UnmanagedType.Interface)] IContextNodes pNodesToSearch);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Search([In, MarshalAs(UnmanagedType.BStr)] string bstrPhraseToMatch, [In, Out] ref uint pulSearchResultCount, [Out] IntPtr ppulStrokeCountPerResult, [In, Out] ref uint pulStrokeIdsCount, [Out] IntPtr ppulStrokeIds);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SearchWithLanguageId([In, MarshalAs(UnmanagedType.BStr)] string bstrPhraseToMatch, [In] int lSearchStringLanguageId, [In, Out] ref uint pulSearchResultCount, [Out] IntPtr ppulStrokeCountPerResult, [In, Out] ref uint pulStrokeIdsCount, [Out] IntPtr ppulStrokeIds);
        /// <summary>
        /// The events of both source interfaces. The runtime wires each add and remove to the
        /// provider that the event interface's ComEventInterface names.
        /// </summary>
        public virtual extern event _IAnalysisEvents_ResultsUpdatedEventHandler ResultsUpdated;
        public virtual extern event _IAnalysisEvents_IntermediateResultsUpdatedEventHandler IntermediateResultsUpdated;
        public virtual extern event _IAnalysisEvents_ActivityEventHandler Activity;
        public virtual extern event _IAnalysisEvents_UpdateStrokesCacheEventHandler UpdateStrokesCache;
        public virtual extern event _IAnalysisEvents_ReadyToReconcileEventHandler ReadyToReconcile;
        /// <summary>
        /// These eleven events come from the second source interface named in ComSourceInterfaces;
        /// the five above come from _IAnalysisEvents_Event. InkAnalyzer extends only
        /// _IAnalysisEvents_Event. Code holding an InkAnalyzer reference can therefore subscribe to
        /// those five, but reaching these eleven needs the InkAnalyzerClass type or a cast to their
        /// event interface.
        /// </summary>
        public virtual extern event _IAnalysisProxyEvents_InkAnalyzerStateChangingEventHandler InkAnalyzerStateChanging;
        public virtual extern event _IAnalysisProxyEvents_ContextNodePropertiesUpdatedEventHandler ContextNodePropertiesUpdated;
        public virtual extern event _IAnalysisProxyEvents_PopulateContextNodeEventHandler PopulateContextNode;
        public virtual extern event _IAnalysisProxyEvents_ContextNodeCreatedEventHandler ContextNodeCreated;
        public virtual extern event _IAnalysisProxyEvents_ContextNodeDeletingEventHandler ContextNodeDeleting;
        public virtual extern event _IAnalysisProxyEvents_ContextNodeReparentingEventHandler ContextNodeReparenting;
        public virtual extern event _IAnalysisProxyEvents_ContextNodeMovingToPositionEventHandler ContextNodeMovingToPosition;
        public virtual extern event _IAnalysisProxyEvents_StrokesReparentedEventHandler StrokesReparented;
        public virtual extern event _IAnalysisProxyEvents_NewStrokesLoadedEventHandler NewStrokesLoaded;
        public virtual extern event _IAnalysisProxyEvents_ContextNodeLinkAddingEventHandler ContextNodeLinkAdding;
        public virtual extern event _IAnalysisProxyEvents_ContextNodeLinkDeletingEventHandler ContextNodeLinkDeleting;
    }


    /// <summary>
    /// The interface InkAnalyzerClass implements. COM calls it by vtable slot, so its members keep
    /// InkAnalyzerClass's order and signatures exactly. The server's IID is not known here: this
    /// Guid is a new one, so a real server would not hand out this interface under it.
    /// </summary>
    [ComImport, InterfaceType((short)1), Guid("2DD0AC42-7941-4C25-8F73-15A2469512D2")]
    public interface IInkAnalyzer
    {
        /// <summary>
        /// InterfaceType 1 is ComInterfaceType.InterfaceIsIUnknown, so GetDirtyRegion takes the
        /// first slot after the three IUnknown methods. Moving, inserting or removing a member
        /// shifts every later call onto a different server function, and nothing at compile time
        /// catches it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void GetDirtyRegion([MarshalAs(UnmanagedType.Interface)] out AnalysisRegion ppDirtyRegion);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SetDirtyRegion([In, MarshalAs(UnmanagedType.Interface)] AnalysisRegion pDirtyRegion);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SetStrokeType([In] int lStrokeId, [In] StrokeType StrokeType);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SetStrokesType([In] uint ulStrokeIdCount, [In] ref int plStrokes, [In] StrokeType StrokeType);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void GetStrokeType([In] int lStrokeId, out StrokeType pStrokeType);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SetStrokeLanguageId([In] int lStrokeId, [In] int lLanguageId);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SetStrokesLanguageId([In] uint ulStrokeIdCount, [In] ref int plStrokes, [In] int lStrokesLCID);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void GetStrokeLanguageId([In] int strokeId, out int plLanguageId);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void GetRootNode([MarshalAs(UnmanagedType.Interface)] out IContextNode ppRootNode);
        /// <summary>
        /// A member with no parameters and no return value still maps to a native HRESULT. The
        /// runtime checks it and throws on failure.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void BackgroundAnalyze();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Analyze([MarshalAs(UnmanagedType.Interface)] out IAnalysisStatus ppStatus);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void IsAnalyzing(out bool pbAnalyzing);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Reconcile();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void TransactionalReconcile([In] int lTimeLimit, out bool pbMoreToReconcile);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Abort([MarshalAs(UnmanagedType.Interface)] out AnalysisRegion ppAbortedRegion);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void GetInkAnalysisRecognizersByPriority([MarshalAs(UnmanagedType.Interface)] out IInkAnalysisRecognizers ppInkAnalysisRecognizers);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void GetRecognizedString([MarshalAs(UnmanagedType.BStr)] out string pbstrRecognizedString);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void AddStroke([In] int lStrokeId, [In] uint ulStrokePacketDataCount, [In] ref int plStrokePacketData, [In] uint ulStrokePacketDescriptionCount, [In] ref Guid pStrokePacketDescriptionGuids, [MarshalAs(UnmanagedType.Interface)] out IContextNode ppContextNodeStrokeAddedTo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void AddStrokes([In] uint ulStrokeIdsCount, [In] ref int plStrokeIds, [In] uint ulStrokePacketDescriptionCount, [In] ref Guid pStrokePacketDescriptionGuids, [In] ref uint pulPacketDataCountPerStroke, [In] ref int plStrokePacketData, [MarshalAs(UnmanagedType.Interface)] out IContextNode ppContextNodeStrokeAddedTo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void AddStrokeForLanguage([In] int lStrokeId, [In] int lStrokeLCID, [In] uint ulStrokePacketDataCount, [In] ref int plStrokePacketData, [In] uint ulStrokePacketDescriptionCount, [In] ref Guid pStrokePacketDescriptionGuids, [MarshalAs(UnmanagedType.Interface)] out IContextNode ppContextNodeStrokeAddedTo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void AddStrokesForLanguage([In] uint ulStrokeIdsCount, [In] ref int plIdofStrokesToAdd, [In] int lStrokesLCID, [In] uint ulStrokePacketDescriptionCount, [In] ref Guid pStrokePacketDescriptionGuids, [In] ref uint pulPacketDataCountPerStroke, [In] ref int plStrokePacketData, [MarshalAs(UnmanagedType.Interface)] out IContextNode ppContextNodeStrokeAddedTo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ClearStrokeData([In] int lStrokeId);
        /// <summary>
        /// RemoveStroke and ClearStrokeData share one signature, so swapping their positions here
        /// would compile and call the other function.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void RemoveStroke([In] int lStrokeId);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void RemoveStrokes([In] uint ulStrokeIdCount, [In] ref int plStrokeIds);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void UpdateStrokesData([In] uint ulStrokeIdsCount, [In] ref int plStrokeIds, [In] uint ulStrokePacketDescriptionCount, [In] ref Guid pStrokePacketDescriptionGuids, [In] ref uint pulPacketDataCountPerStroke, [In] ref int plStrokePacketData);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void GetAnalysisModes(out AnalysisModes pAnalysisMode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SetAnalysisModes([In] AnalysisModes analysisMode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void CreateAnalysisHint([MarshalAs(UnmanagedType.Interface)] out IContextNode ppAnalysisHint);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void DeleteAnalysisHint([In, MarshalAs(UnmanagedType.Interface)] IContextNode pHintToDelete);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void GetAnalysisHints([MarshalAs(UnmanagedType.Interface)] out IContextNodes ppAnalysisHints);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void GetAnalysisHintsByName([In, MarshalAs(UnmanagedType.BStr)] string hintName, [MarshalAs(UnmanagedType.Interface)] out IContextNodes ppAnalysisHints);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void CreateContextNodes([MarshalAs(UnmanagedType.Interface)] out IContextNodes ppContextNodes);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void GetAlternatesForContextNodes([In, MarshalAs(UnmanagedType.Interface)] IContextNodes pContextNodes, [In] uint ulMaximumAlternates, [MarshalAs(UnmanagedType.Interface)] out IAnalysisAlternates ppAlternates);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void GetAlternatesForStrokes([In] uint ulStrokeIdsCount, [In] ref int plStrokes, [In] uint ulMaximumAlternates, [MarshalAs(UnmanagedType.Interface)] out IAnalysisAlternates ppAlternates);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void GetAlternates([MarshalAs(UnmanagedType.Interface)] out IAnalysisAlternates ppAlternates);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ModifyTopAlternate([In, MarshalAs(UnmanagedType.Interface)] IAnalysisAlternate pAlternate);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ModifyTopAlternateWithConfirmation([In, MarshalAs(UnmanagedType.Interface)] IAnalysisAlternate alternate, [In] bool fconfirmAutomatically);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void CreateCustomRecognizer([In] ref Guid pInkAnalysisRecognizerId, [MarshalAs(UnmanagedType.Interface)] out IContextNode ppContextNode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void AddStrokeToCustomRecognizer([In] int lStrokeId, [In] uint ulStrokePacketDataCount, [In] ref int plStrokePacketData, [In] uint ulStrokePacketDescriptionCount, [In] ref Guid pStrokePacketDescriptionGuids, [In, MarshalAs(UnmanagedType.Interface)] IContextNode pCustomRecognizer, [MarshalAs(UnmanagedType.Interface)] out IContextNode ppContextNodeStrokeAddedTo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void AddStrokesToCustomRecognizer([In] uint ulStrokeIdsCount, [In] ref int plStrokeIds, [In] uint ulStrokePacketDescriptionCount, [In] ref Guid pStrokePacketDescriptionGuids, [In] ref uint pulPacketDataCountPerStroke, [In] ref int plStrokePacketData, [In, MarshalAs(UnmanagedType.Interface)] IContextNode pCustomRecognizer, [MarshalAs(UnmanagedType.Interface)] out IContextNode ppContextNodeStrokeAddedTo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void FindNode([In] ref Guid pId, [MarshalAs(UnmanagedType.Interface)] out IContextNode ppContextNodeFound);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void FindLeafNodes([MarshalAs(UnmanagedType.Interface)] out IContextNodes ppContextNodesFound);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void FindInkLeafNodesForStrokes([In] uint ulStrokeIdsCount, [In] ref int plStrokeIds, [MarshalAs(UnmanagedType.Interface)] out IContextNodes ppContextNodesFound);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void FindInkLeafNodes([MarshalAs(UnmanagedType.Interface)] out IContextNodes ppContextNodesFound);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void FindNodesOfType([In] ref Guid pNodeType, [MarshalAs(UnmanagedType.Interface)] out IContextNodes ppContextNodesFound);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void FindNodesOfTypeForStrokes([In] ref Guid pNodeType, [In] uint ulStrokeIdsCount, [In] ref int plStrokeIds, [MarshalAs(UnmanagedType.Interface)] out IContextNodes ppContextNodesFound);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void FindNodesOfTypeInSubTree([In] ref Guid pNodeType, [In, MarshalAs(UnmanagedType.Interface)] IContextNode pContextNodeToSearchFrom, [MarshalAs(UnmanagedType.Interface)] out IContextNodes ppContextNodesFound);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void FindNodesWithCallBack([In, MarshalAs(UnmanagedType.Interface)] IMatchesCriteriaCallBack pCriteria, [MarshalAs(UnmanagedType.Interface)] out IContextNodes ppContextNodesFound);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void FindNodesWithCallBackInSubTree([In, MarshalAs(UnmanagedType.Interface)] IMatchesCriteriaCallBack pCriteria, [In, MarshalAs(UnmanagedType.Interface)] IContextNode pContextNodeToSearchFrom, [MarshalAs(UnmanagedType.Interface)] out IContextNodes ppContextNodesFound);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void LoadResults([In] uint ulDataSize, [In] ref byte pbSerializedData, [In] uint ulStrokeIdsCount, [In] ref int plOriginalStrokeIds, [In] ref int plModifiedStrokeIds, out bool pfRetVal);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SaveResults([In] uint ulMappedStrokeIdsCount, [In] ref int plOriginalStrokeIds, [In] ref int plModifiedStrokeIds, [In, Out] ref uint pulSerializedDataSize, [Out] IntPtr ppbSerializedData);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SaveResultsForNodes([In] uint ulMappedStrokeIdsCount, [In] ref int plOriginalStrokeIds, [In] ref int plModifiedStrokeIds, [In, MarshalAs(UnmanagedType.Interface)] IContextNodes pContextNodes, [In, Out] ref uint pulSerializedDataSize, [Out] IntPtr ppbSerializedData);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SaveResultsForStrokes([In] uint ulMappedStrokeIdsCount, [In] ref int plOriginalStrokeIds, [In] ref int plModifiedStrokeIds, [In] uint ulStrokeIdCount, [In] ref int plStrokeIds, [In, Out] ref uint pulSerializedDataSize, [Out] IntPtr ppbSerializedData);
        /// <summary>
        /// C# takes a default parameter value from the static type used at the call site. A call
        /// through IInkAnalyzer uses this default, and a call through InkAnalyzerClass uses the
        /// class's own.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void GetNodesFromTextRange([In, Out] ref int plStart, [In, Out] ref int plLength, [MarshalAs(UnmanagedType.Interface)] out IContextNodes ppContextNodes, [In, MarshalAs(UnmanagedType.Interface)] IContextNodes pNodesToSearch = null);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void GetTextRangeFromNodes(out int plStart, out int plLength, [In, MarshalAs(UnmanagedType.Interface)] IContextNodes pNodesToSearch);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Search([In, MarshalAs(UnmanagedType.BStr)] string bstrPhraseToMatch, [In, Out] ref uint pulSearchResultCount, [Out] IntPtr ppulStrokeCountPerResult, [In, Out] ref uint pulStrokeIdsCount, [Out] IntPtr ppulStrokeIds);
        /// <summary>
        /// A member appended after this one would occupy a slot past the last one listed here.
        /// Whether that slot exists depends on the server's vtable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SearchWithLanguageId([In, MarshalAs(UnmanagedType.BStr)] string bstrPhraseToMatch, [In] int lSearchStringLanguageId, [In, Out] ref uint pulSearchResultCount, [Out] IntPtr ppulStrokeCountPerResult, [In, Out] ref uint pulStrokeIdsCount, [Out] IntPtr ppulStrokeIds);
    }

    /// <summary>
    /// The coclass interface: every event hands the analyzer as this type, and CoClass lets
    /// "new InkAnalyzer()" create an InkAnalyzerClass.
    /// </summary>
    [ComImport, Guid("2DD0AC42-7941-4C25-8F73-15A2469512D2"), CoClass(typeof(InkAnalyzerClass))]
    public interface InkAnalyzer : IInkAnalyzer, _IAnalysisEvents_Event
    {
    }

    /// <summary>
    /// No explicit values are given, so Strong is 0, Intermediate 1, Poor 2 and Unknown 3.
    /// Reordering the members changes what each integer from the server means.
    /// </summary>
    public enum RecognitionConfidence
    {
        RecognitionConfidence_Strong,
        RecognitionConfidence_Intermediate,
        RecognitionConfidence_Poor,
        RecognitionConfidence_Unknown
    }

    /// <summary>
    /// StrokeType_Unclassified is 0 and therefore default(StrokeType), so an unassigned StrokeType
    /// field reads as Unclassified. Writing is 1 and Drawing 2.
    /// </summary>
    public enum StrokeType
    {
        StrokeType_Unclassified,
        StrokeType_Writing,
        StrokeType_Drawing
    }

    /// <summary>
    /// The server calls these methods on a sink object it has been given. Because the interface is
    /// again IUnknown-based, the declaration order fixes each slot: ResultsUpdated first, then
    /// IntermediateResultsUpdated, Activity, UpdateStrokesCache and ReadyToReconcile.
    /// </summary>
    [ComImport, InterfaceType((short)1), Guid("67CCF9D3-FE75-338D-BB4B-FD0FF18C8258")]
    public interface _IAnalysisEvents
    {
        /// <summary>
        /// The analyzer arrives typed as the coclass interface InkAnalyzer, so handlers can call
        /// IInkAnalyzer methods on it directly.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ResultsUpdated([In, MarshalAs(UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [In, MarshalAs(UnmanagedType.Interface)] IAnalysisStatus pAnalysisStatus);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void IntermediateResultsUpdated([In, MarshalAs(UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [In, MarshalAs(UnmanagedType.Interface)] IAnalysisStatus pAnalysisStatus);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Activity();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void UpdateStrokesCache([In] uint ulStrokeIdsCount, [In] ref int plStrokeIds);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ReadyToReconcile();
    }
    /// <summary>
    /// ComVisible(false) keeps the delegate types out of the assembly's COM view. Each delegate
    /// copies the parameters of the callback with the same name, so the server's arguments can pass
    /// straight through to handlers.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IAnalysisEvents_IntermediateResultsUpdatedEventHandler([In, MarshalAs(UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [In, MarshalAs(UnmanagedType.Interface)] IAnalysisStatus pAnalysisStatus);

    /// <summary>
    /// A handler receives only a reference to the first id. Reading the rest, up to
    /// ulStrokeIdsCount, needs unsafe pointer arithmetic or Unsafe.Add on that reference. With a
    /// count of zero, the count covers no element at all.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IAnalysisEvents_UpdateStrokesCacheEventHandler([In] uint ulStrokeIdsCount, [In] ref int plStrokeIds);

    /// <summary>
    /// The handler gets both the analyzer and the status as interface wrappers. One handler
    /// attached to several analyzers can tell them apart by the first argument.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IAnalysisEvents_ResultsUpdatedEventHandler([In, MarshalAs(UnmanagedType.Interface)] InkAnalyzer pInkAnalyzer, [In, MarshalAs(UnmanagedType.Interface)] IAnalysisStatus pAnalysisStatus);

    /// <summary>
    /// This event carries no data, so a handler must ask the analyzer it subscribed to for any
    /// state it needs.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IAnalysisEvents_ReadyToReconcileEventHandler();

    /// <summary>
    /// Like ReadyToReconcile, Activity passes no arguments, so both handler types can wrap the same
    /// parameterless method.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IAnalysisEvents_ActivityEventHandler();

    /// <summary>
    /// The .NET events of _IAnalysisEvents, one per callback. Adding a handler goes to
    /// _IAnalysisEvents_EventProvider, which advises a sink on the server's connection point.
    /// </summary>
    [ComEventInterface(typeof(_IAnalysisEvents), typeof(_IAnalysisEvents_EventProvider)), ComVisible(false)]
    public interface _IAnalysisEvents_Event
    {
        /// <summary>
        /// These names match the events that InkAnalyzerClass declares. C# maps an interface event
        /// to a class event with the same name and delegate type, which is how the class implements
        /// this interface.
        /// </summary>
        event _IAnalysisEvents_ResultsUpdatedEventHandler ResultsUpdated;
        event _IAnalysisEvents_IntermediateResultsUpdatedEventHandler IntermediateResultsUpdated;
        event _IAnalysisEvents_ActivityEventHandler Activity;
        event _IAnalysisEvents_UpdateStrokesCacheEventHandler UpdateStrokesCache;
        event _IAnalysisEvents_ReadyToReconcileEventHandler ReadyToReconcile;
    }

}
