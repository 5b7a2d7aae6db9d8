/*
 * Declares managed views of COM interfaces for ink analysis: a tree of context nodes that hold
 * strokes, property data, a location and links; collections that expose nodes and recognizers by
 * count and index; and a callback the caller implements to test nodes. Every interface here is
 * marked ComImport with an IUnknown base, so the runtime calls each method through the native
 * vtable in declaration order, and no member has a managed body. Without PreserveSig, a failing
 * HRESULT from the native side is thrown as an exception, and a declared return value becomes the
 * method's final out slot. Bulk data goes in as a count plus a reference to a first element, and
 * comes out as a count plus a raw pointer.
 */
namespace COMINKANALYSISLib {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComConversionLoss marks that some signature information was not kept in these managed
    /// declarations, and the IntPtr parameters below are left for the caller to marshal by hand.
    /// Members sit in vtable order, so inserting, removing or reordering any of them shifts every
    /// later slot and makes calls land on the wrong native method.
    /// </summary>
    [System.Runtime.InteropServices.ComConversionLossAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.GuidAttribute("160BC1B3-5997-3D3C-9E5A-E38BCB212047")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IContextNode {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetId(out System.Guid pId);
        
        /// <summary>
        /// This GetType takes an out Guid, so it overloads object.GetType rather than hiding it. A
        /// call with no arguments still returns the managed Type, and the node type Guid needs
        /// GetType(out g).
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetType(out System.Guid pContextNodeType);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetLocation([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.Out()] out AnalysisRegion ppIAnalysisRegion);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetTypeName([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.Out()] out string pbstrContextNodeType);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetLocation([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] AnalysisRegion pIAnalysisRegion);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetParentNode([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.Out()] out IContextNode ppParentContextNode);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Reparent([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pNewParent);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetSubNodes([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.Out()] out IContextNodes ppSubContextNodes);
        
        /// <summary>
        /// pNodeType is passed by ref so the native side receives the Guid's address. The caller
        /// must therefore pass a variable, because a property or a readonly field cannot be passed
        /// by ref outside its constructor. CreatePartiallyPopulatedSubNode takes both of its Guids
        /// the same way.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CreateSubNode([System.Runtime.InteropServices.InAttribute()] ref System.Guid pNodeType, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.Out()] out IContextNode ppContextNodeCreated);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CreatePartiallyPopulatedSubNode([System.Runtime.InteropServices.InAttribute()] ref System.Guid pNodeType, [System.Runtime.InteropServices.InAttribute()] ref System.Guid pNodeId, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] AnalysisRegion pNodeLocation, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.Out()] out IContextNode ppPartiallyPopulatedContextNodeCreated);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetPartiallyPopulated(out bool pfPartiallyPopulated);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetPartiallyPopulated([System.Runtime.InteropServices.InAttribute()] bool fPartiallyPopulated);
        
        /// <summary>
        /// The byte array travels as a reference to its first element plus a length. For example, a
        /// 40-byte array is passed as LoadPropertiesData(40, ref data[0], out ok). An empty array
        /// has no element 0, so data[0] throws IndexOutOfRangeException before any native call
        /// happens, and a zero-length load needs some other byte variable to refer to.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LoadPropertiesData([System.Runtime.InteropServices.InAttribute()] uint cbPropertiesDataSize, [System.Runtime.InteropServices.InAttribute()] ref byte pbPropertiesData, out bool pfSuccessful);
        
        /// <summary>
        /// The count is in/out, and the buffer argument is an IntPtr passed by value, so the Out
        /// attribute on it changes nothing on the managed side. The caller supplies the address of
        /// pointer-sized memory, for example from Marshal.AllocHGlobal(IntPtr.Size), and after the
        /// call reads whatever the native side stored there with Marshal.ReadIntPtr.
        /// GetPropertyData, GetPropertyDataIds, GetStrokeIds, the two stroke packet methods and the
        /// recognizer list methods share this shape.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SavePropertiesData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref uint pulPropertiesDataSize, [System.Runtime.InteropServices.OutAttribute()] System.IntPtr ppbPropertiesData);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteSubNode([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pContextNodeToDelete);
        
        /// <summary>
        /// This uses the same first-element-plus-length shape as LoadPropertiesData, keyed by
        /// pPropertyDataId. ulPropertyDataSize counts bytes starting at pbPropertyData, so it must
        /// not exceed the bytes left in the array from the referenced element onward. Starting from
        /// data[4] of a 10-byte array, at most 6 may be given.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddPropertyData([System.Runtime.InteropServices.InAttribute()] ref System.Guid pPropertyDataId, [System.Runtime.InteropServices.InAttribute()] uint ulPropertyDataSize, [System.Runtime.InteropServices.InAttribute()] ref byte pbPropertyData);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetPropertyData([System.Runtime.InteropServices.InAttribute()] ref System.Guid pPropertyDataId, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref uint pulPropertyDataSize, [System.Runtime.InteropServices.OutAttribute()] System.IntPtr ppbPropertyData);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemovePropertyData([System.Runtime.InteropServices.InAttribute()] ref System.Guid pPropertyDataId);
        
        /// <summary>
        /// Results come back the same way as in SavePropertiesData, but the count is a number of
        /// entries rather than bytes. When the entries are Guids, each one takes 16 bytes, so three
        /// entries start at offsets 0, 16 and 32 from the returned pointer and can each be read
        /// with Marshal.PtrToStructure&lt;Guid&gt;.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetPropertyDataIds([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref uint pulGuidCount, [System.Runtime.InteropServices.OutAttribute()] System.IntPtr ppGuids);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ContainsPropertyData([System.Runtime.InteropServices.InAttribute()] ref System.Guid pPropertyDataId, out bool pbContains);
        
        /// <summary>
        /// Stroke ids go in as ulStrokeIdsCount ints starting at plStrokeIds, for example
        /// SetStrokes((uint)ids.Length, ref ids[0]). As with the byte arrays, an empty id array
        /// cannot supply ids[0]. ReparentStrokesByIdToNode takes its ids the same way, followed by
        /// the destination node.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetStrokes([System.Runtime.InteropServices.InAttribute()] uint ulStrokeIdsCount, [System.Runtime.InteropServices.InAttribute()] ref int plStrokeIds);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetStrokeIds([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref uint pulStrokeIdsCount, [System.Runtime.InteropServices.OutAttribute()] System.IntPtr pplStrokes);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetStrokeCount(out uint pulStrokeCount);
        
        /// <summary>
        /// Unlike the other list methods, this one and GetStrokePacketDescriptionById take a single
        /// stroke id as a plain int ahead of the in/out count, so each call covers only one stroke.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetStrokePacketDataById([System.Runtime.InteropServices.InAttribute()] int strokeId, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref uint pStrokePacketDataCount, [System.Runtime.InteropServices.OutAttribute()] System.IntPtr pplStrokePacketData);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetStrokePacketDescriptionById([System.Runtime.InteropServices.InAttribute()] int lStrokeId, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref uint pulStrokePacketDescriptionCount, [System.Runtime.InteropServices.OutAttribute()] System.IntPtr ppStrokePacketDescriptionGuids);
        
        /// <summary>
        /// ulNewIndex is unsigned, so a negative position cannot be expressed. Casting an int of -1
        /// in an unchecked context yields 4294967295, which is what the native side then receives.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MoveSubNodeToPosition([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pSubnodeToMove, [System.Runtime.InteropServices.InAttribute()] uint ulNewIndex);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ReparentStrokesByIdToNode([System.Runtime.InteropServices.InAttribute()] uint ulStrokeIdsCount, [System.Runtime.InteropServices.InAttribute()] ref int plStrokeIds, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pContextNodeDestination);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Confirm([System.Runtime.InteropServices.InAttribute()] ConfirmationType confirmedType);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void IsConfirmed([System.Runtime.InteropServices.InAttribute()] ConfirmationType confirmedType, out bool pfTypeConfirmed);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetContextLinks([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.Out()] out IContextLinks ppContextLinks);
        
        /// <summary>
        /// The string crosses as a BSTR that the marshaler allocates for the duration of the call,
        /// and a null C# string goes across as a null BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void IsAlternateStringSupported([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrAlternateString, out bool pfIsSupported);
        
        /// <summary>
        /// IsStringSupported has no parameters but declares a bool return. Under HRESULT
        /// transformation the native method carries that bool in its one out parameter, and a
        /// failure throws rather than returning false.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsStringSupported();
    }
    
    /// <summary>
    /// This interface has no ComConversionLoss: its members pass only counts, indexes and interface
    /// pointers, so nothing needs hand marshaling.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("23A56238-A883-4393-B539-8C1E2996B7A2")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IContextNodes {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetCount(out uint pulCount);
        
        /// <summary>
        /// To walk the collection, read GetCount first and loop with for (uint i = 0; i &lt; count;
        /// i++), calling GetContextNode each time. When the count is 0, the loop body never runs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetContextNode([System.Runtime.InteropServices.InAttribute()] uint ulIndex, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.Out()] out IContextNode ppContextNode);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddContextNode([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pContextNode);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoveContextNode([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pContextNode);
    }
    
    /// <summary>
    /// Like IContextNode, this interface depends on vtable order and has lost some signature
    /// information, which leaves raw pointer arguments in three list methods:
    /// GetSupportedProperties, GetLanguages and GetUnicodeRanges.
    /// </summary>
    [System.Runtime.InteropServices.ComConversionLossAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.GuidAttribute("BD5F33DF-BEBB-3D05-98AC-F0986D3BEF17")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IInkAnalysisRecognizer {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetName([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.Out()] out string pbstrName);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetGuid(out System.Guid pId);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetVendor([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.Out()] out string pbstrVendor);
        
        /// <summary>
        /// The capability value arrives as the enum declared below, which has no named members.
        /// Code therefore reads it by casting to int, and ToString gives the number rather than a
        /// name.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetCapabilities(out InkAnalysisRecognizerCapabilities pCapabilities);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetSupportedProperties([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref uint pulPropertiesCount, [System.Runtime.InteropServices.OutAttribute()] System.IntPtr ppProperties);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetLanguages([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref uint pulLanguagesCount, [System.Runtime.InteropServices.OutAttribute()] System.IntPtr ppulLanguages);
        
        /// <summary>
        /// One in/out count serves both pointer arguments, so both buffers are read using that same
        /// count. With a count of 2, two entries are read through each pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetUnicodeRanges([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref uint pulNumberOfRanges, [System.Runtime.InteropServices.OutAttribute()] System.IntPtr ppulLowUnicode, [System.Runtime.InteropServices.OutAttribute()] System.IntPtr ppusUnicodeRangeLength);
        
        /// <summary>
        /// This method takes and returns nothing, so a native failure can show only as an
        /// exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetAsHighestPriorityInkAnalysisRecognizer();
    }
    
    /// <summary>
    /// What IInkAnalysisRecognizer.GetCapabilities hands back, as an int. No value of it is read
    /// here, so it names none.
    /// </summary>
    public enum InkAnalysisRecognizerCapabilities {
    }
    
    /// <summary>
    /// Implemented by the caller of FindNodesWithCallBack: the server asks it about each node in
    /// turn. The server's IID is not known here: this Guid is a new one.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("E8078400-17DB-46CF-A9F6-10F42BB0988C")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IMatchesCriteriaCallBack {
        
        /// <summary>
        /// pbResult tells the server whether pContextNode matches.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void EvaluateContextNode([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pContextNode, out bool pbResult);
    }
    
    /// <summary>
    /// This has the same count-and-index shape as IContextNodes, here for recognizers. GetCount
    /// must stay the first declared member because it occupies the first slot after the IUnknown
    /// methods.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("7C3B2C8F-1ADD-309A-9201-22C6E0DDA633")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IInkAnalysisRecognizers {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetCount(out uint pulCount);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetInkAnalysisRecognizer([System.Runtime.InteropServices.InAttribute()] uint ulIndex, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.Out()] out IInkAnalysisRecognizer ppInkAnalysisRecognizer);
    }
}
