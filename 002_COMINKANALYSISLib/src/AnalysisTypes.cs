/*
 * Declares the managed side of a COM ink-analysis type library: enums for modes, warnings,
 * confirmation and link direction, a creatable region class with its interfaces, a RECT struct,
 * and interfaces for alternates, status, warnings and context links. Every method is an extern
 * InternalCall with no body, so each call passes through the runtime's COM interop layer to the
 * native object. Because the signatures return void, a failing HRESULT reaches the caller as an
 * exception rather than as a return value. Results flow out through out parameters:
 * IAnalysisStatus hands out an AnalysisRegion and an IAnalysisWarnings list, whose
 * IAnalysisWarning items carry an AnalysisWarningCode. IAnalysisAlternates and IContextLinks
 * follow the same count-then-index shape, while region objects take tagRECT values or other
 * regions and change themselves in place.
 */
namespace COMINKANALYSISLib {
    
    
    /// <summary>
    /// Each named mode is a distinct power of two (2, 4, 8), so modes combine with | and 0 clears
    /// them all; no member has the value 1. Casting any combination back to AnalysisModes is legal
    /// even though only 0, 2, 4, 8 and 14 have names.
    /// </summary>
    public enum AnalysisModes {
        
        AnalysisModes_None = 0,
        
        /// <summary>
        /// Test this bit with (mode &amp; AnalysisModes_AutomaticReconciliation) != 0 rather than
        /// ==, because a combined value carries other bits: for Default, 14 &amp; 2 gives 2, while
        /// 14 == 2 is false.
        /// </summary>
        AnalysisModes_AutomaticReconciliation = 2,
        
        AnalysisModes_StrokeCacheAutoCleanup = 4,
        
        AnalysisModes_Personalization = 8,
        
        /// <summary>
        /// 14 is 8 | 4 | 2, so the default turns on Personalization, StrokeCacheAutoCleanup and
        /// AutomaticReconciliation. The enum has no FlagsAttribute, so ToString prints a combined
        /// value such as 6 as a plain number.
        /// </summary>
        AnalysisModes_Default = 14,
    }
    
    /// <summary>
    /// ClassInterface value 0 generates no class interface, so callers reach the members through
    /// IAnalysisRegion or AnalysisRegion, and TypeLibType value 2 marks the class as creatable.
    /// ComImport makes construction activate the native object registered under the Guid instead of
    /// running managed code.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ComConversionLossAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("3C3E7657-4F0C-3FC4-8A89-A5B0F7EB480A")]
    public class AnalysisRegionClass : IAnalysisRegion, AnalysisRegion {

        /// <summary>
        /// Like every member of this class, this is an extern InternalCall stub that the runtime
        /// forwards to the matching slot of the native interface, so the class adds no behaviour of
        /// its own and its members must keep the same order as IAnalysisRegion.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void IsEmpty(out bool pfIsEmpty);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void MakeEmpty();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void MakeInfinite();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void IsInfinite(out bool pfIsInfinite);

        /// <summary>
        /// The copy comes back through the out parameter as an interface pointer typed as
        /// AnalysisRegion, so it can be passed straight to UnionRegion, IntersectRegion,
        /// ExcludeRegion or EqualsRegion.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Clone([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out AnalysisRegion pClonedRegion);

        /// <summary>
        /// The rectangle count comes back through pulRectCount. pRegionScans is an IntPtr passed by
        /// value, so the native side can only write through that address and the marshaler copies
        /// nothing back; the caller supplies the address and reads the scans from the memory behind
        /// it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetRegionScans(out uint pulRectCount, [System.Runtime.InteropServices.OutAttribute()] System.IntPtr pRegionScans);

        /// <summary>
        /// The tagRECT is passed by ref and marked In, so the native side receives its address as
        /// input only. The method returns void, which means the union result is held by this region
        /// itself.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void UnionRectangle([System.Runtime.InteropServices.InAttribute()] ref tagRECT pRectangle);

        /// <summary>
        /// Region arguments are marshaled as interface pointers, so any AnalysisRegion from new
        /// AnalysisRegion(), Clone or IAnalysisStatus.GetAppliedChangesRegion can be passed here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void UnionRegion([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] AnalysisRegion pRegionToUnion);

        /// <summary>
        /// The native side fills the struct; its four ints arrive in left, top, right, bottom
        /// order.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetBounds(out tagRECT pBoundingRectangle);

        /// <summary>
        /// As with UnionRectangle, nothing is returned, so the intersection replaces this region's
        /// contents.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void IntersectRectangle([System.Runtime.InteropServices.InAttribute()] ref tagRECT pIntersectingRectangle);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void IntersectRegion([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] AnalysisRegion pRegionToIntersect);

        /// <summary>
        /// This only tests the region and reports through pfIsIntersecting, leaving the region
        /// unchanged, unlike IntersectRectangle, which alters it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void IntersectsWith([System.Runtime.InteropServices.InAttribute()] ref tagRECT pRectangle, out bool pfIsIntersecting);

        /// <summary>
        /// The excluded area is removed from this region in place; ExcludeRegion does the same with
        /// another region object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ExcludeRectangle([System.Runtime.InteropServices.InAttribute()] ref tagRECT pExcludingRectangle);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ExcludeRegion([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] AnalysisRegion pRegionToExclude);

        /// <summary>
        /// The comparison is done by the native object. It is separate from object.Equals, which
        /// this class does not override, so Equals on two wrappers compares references only.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void EqualsRegion([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] AnalysisRegion pOtherRegion, out bool pfRegionsEqual);
    }
    
    /// <summary>
    /// The coclass interface of AnalysisRegionClass: "new AnalysisRegion()" creates one, and every
    /// member that takes or hands back a region uses this type.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("F76EBC66-ABEF-3248-AE9B-F20D4B9149FE")]
    [System.Runtime.InteropServices.CoClassAttribute(typeof(AnalysisRegionClass))]
    public interface AnalysisRegion : IAnalysisRegion {
    }
    
    /// <summary>
    /// The rectangle the region methods take by ref: four ints in this order, laid out as the
    /// native RECT.
    /// </summary>
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=4)]
    public struct tagRECT {
        
        /// <summary>
        /// These fields must stay in this order and stay int: Sequential layout with Pack=4 gives a
        /// 16-byte struct with offsets 0, 4, 8 and 12, which the native side reads directly.
        /// </summary>
        public int left;
        
        public int top;
        
        public int right;
        
        public int bottom;
    }
    
    /// <summary>
    /// These codes reach managed code through IAnalysisWarning.GetWarningCode as raw integers, and
    /// values 0 through 18 run without gaps. Renumbering or reordering members would attach codes
    /// to the wrong names. 0 is Aborted rather than a "no warning" value, so a default-initialised
    /// variable of this type reads as Aborted.
    /// </summary>
    public enum AnalysisWarningCode {
        
        AnalysisWarningCode_Aborted = 0,
        
        AnalysisWarningCode_NoMatchingInkAnalysisRecognizerFound = 1,
        
        AnalysisWarningCode_FactoidNotSupported = 2,
        
        AnalysisWarningCode_FactoidCoercionNotSupported = 3,
        
        AnalysisWarningCode_GuideNotSupported = 4,
        
        AnalysisWarningCode_WordlistNotSupported = 5,
        
        AnalysisWarningCode_WordModeNotSupported = 6,
        
        AnalysisWarningCode_PartialDictionaryTermsNotSupported = 7,
        
        AnalysisWarningCode_TextRecognitionProcessFailed = 8,
        
        AnalysisWarningCode_AddInkToRecognizerFailed = 9,
        
        AnalysisWarningCode_SetPrefixSuffixFailed = 10,
        
        AnalysisWarningCode_InkAnalysisRecognizerInitializationFailed = 11,
        
        AnalysisWarningCode_ConfirmedWithoutInkRecognition = 12,
        
        AnalysisWarningCode_BackgroundException = 13,
        
        AnalysisWarningCode_ContextNodeLocationNotSet = 14,
        
        AnalysisWarningCode_LanguageIdNotRespected = 15,
        
        AnalysisWarningCode_EnableUnicodeCharacterRangesNotSupported = 16,
        
        AnalysisWarningCode_TopInkBreaksOnlyNotSupported = 17,
        
        AnalysisWarningCode_AnalysisAlreadyRunning = 18,
    }
    
    /// <summary>
    /// The values are 0, 3 and 4, with gaps, so code must not loop or index over them as if they
    /// were contiguous. default(ConfirmationType) is None.
    /// </summary>
    public enum ConfirmationType {
        
        ConfirmationType_None = 0,
        
        ConfirmationType_NodeTypeAndProperties = 3,
        
        ConfirmationType_TopBoundary = 4,
    }
    
    /// <summary>
    /// This type is passed into IContextLinks.AddContextLink and read back from
    /// IContextLink.GetContextLinkDirection. 0 is LinksWith, so an unset variable of this type
    /// means LinksWith.
    /// </summary>
    public enum ContextLinkDirection {
        
        ContextLinkDirection_LinksWith = 0,
        
        ContextLinkDirection_LinksFrom = 1,
        
        ContextLinkDirection_LinksTo = 2,
    }
    
    /// <summary>
    /// InterfaceType value 1 is InterfaceIsIUnknown: methods bind to vtable slots in declaration
    /// order after the IUnknown methods. Adding, removing or reordering members here, or in any
    /// interface below, shifts every later call to the wrong native function.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ComConversionLossAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("5DB42FCE-8FDE-3E45-8C4A-224C89034F02")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(1)))]
    public interface IAnalysisAlternate {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetAlternateNodes([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out IContextNodes ppAlternateNodes);
        
        /// <summary>
        /// The native BSTR is converted to a managed string and released by the marshaler, so the
        /// caller gets a plain string with nothing to free.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetRecognizedString([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pbstrRecognizedString);
        
        /// <summary>
        /// pulStrokeIdsCount is ref with both In and Out, so the caller's value is sent in and the
        /// native value is copied back. pplStrokeIds is an IntPtr passed by value, so, as with
        /// GetRegionScans, results reach the caller only through memory at that address.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetStrokeIds([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref uint pulStrokeIdsCount, [System.Runtime.InteropServices.OutAttribute()] System.IntPtr pplStrokeIds);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetRecognitionConfidence(out RecognitionConfidence pConfidence);
    }

    /// <summary>
    /// There is no managed enumerator, only GetCount and an indexed getter taking a uint, so a C#
    /// loop needs a uint counter or a cast from int. IAnalysisWarnings and IContextLinks have the
    /// same shape.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(1)))]
    [System.Runtime.InteropServices.GuidAttribute("4262DF99-1C25-3CF8-98CB-4528DE750F08")]
    public interface IAnalysisAlternates {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetCount(out uint pulCount);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetAnalysisAlternate([System.Runtime.InteropServices.InAttribute()] uint ulIndex, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out IAnalysisAlternate ppAlternate);
    }
    
    /// <summary>
    /// This interface shares its Guid with AnalysisRegion, so a QueryInterface for either finds the
    /// same native interface. The declaration order here fixes the vtable slots, and
    /// AnalysisRegionClass declares the same members in the same order.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(1)))]
    [System.Runtime.InteropServices.ComConversionLossAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("F76EBC66-ABEF-3248-AE9B-F20D4B9149FE")]
    public interface IAnalysisRegion {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void IsEmpty(out bool pfIsEmpty);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MakeEmpty();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MakeInfinite();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void IsInfinite(out bool pfIsInfinite);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Clone([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out AnalysisRegion pClonedRegion);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetRegionScans(out uint pulRectCount, [System.Runtime.InteropServices.OutAttribute()] System.IntPtr pRegionScans);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UnionRectangle([System.Runtime.InteropServices.InAttribute()] ref tagRECT pRectangle);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UnionRegion([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] AnalysisRegion pRegionToUnion);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetBounds(out tagRECT pBoundingRectangle);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void IntersectRectangle([System.Runtime.InteropServices.InAttribute()] ref tagRECT pIntersectingRectangle);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void IntersectRegion([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] AnalysisRegion pRegionToIntersect);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void IntersectsWith([System.Runtime.InteropServices.InAttribute()] ref tagRECT pRectangle, out bool pfIsIntersecting);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ExcludeRectangle([System.Runtime.InteropServices.InAttribute()] ref tagRECT pExcludingRectangle);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ExcludeRegion([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] AnalysisRegion pRegionToExclude);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void EqualsRegion([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] AnalysisRegion pOtherRegion, out bool pfRegionsEqual);
    }
    
    /// <summary>
    /// Reports three things through out parameters: a success flag, an AnalysisRegion that supports
    /// the region methods above, and an IAnalysisWarnings list.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("8E16FC8B-F1DC-38C9-BB8F-7EF7B0D6C5AE")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(1)))]
    public interface IAnalysisStatus {
        
        /// <summary>
        /// Out bool parameters on COM interop interfaces use the default VARIANT_BOOL marshaling
        /// and are converted to a managed bool on return.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void IsSuccessful(out bool pfSuccessful);
        
        /// <summary>
        /// The region comes back as a new interface pointer that the caller can query or change
        /// with the AnalysisRegion methods.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetAppliedChangesRegion([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out AnalysisRegion pAppliedChangesRegion);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetWarnings([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out IAnalysisWarnings ppAnalysisWarnings);
    }

    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ComConversionLossAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(1)))]
    [System.Runtime.InteropServices.GuidAttribute("B7BC3EF6-C944-33C5-8917-19BD3E0C8327")]
    public interface IAnalysisWarning {
        
        /// <summary>
        /// The native integer is cast to AnalysisWarningCode without validation, so a value outside
        /// 0 to 18 arrives as an unnamed enum value; a switch over it needs a default branch.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetWarningCode(out AnalysisWarningCode pWarningCode);
        
        /// <summary>
        /// This uses the same in/out count plus by-value IntPtr pattern as
        /// IAnalysisAlternate.GetStrokeIds.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetNodeIds([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref uint pulNodeIdCount, [System.Runtime.InteropServices.OutAttribute()] System.IntPtr ppNodeIds);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetHint([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out IContextNode pAnalysisHint);
        
        /// <summary>
        /// With no parameters and a void return, the only thing this call can pass back is its
        /// HRESULT, which the runtime turns into an exception when it signals failure.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetBackgroundError();
    }

    /// <summary>
    /// This list is handed out by IAnalysisStatus.GetWarnings, and each indexed item is an
    /// IAnalysisWarning.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("304ADA62-DEC1-35BF-84AE-A61BB846ADD7")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(1)))]
    public interface IAnalysisWarnings {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetCount(out uint pulCount);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetAnalysisWarning([System.Runtime.InteropServices.InAttribute()] uint ulIndex, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out IAnalysisWarning ppIAnalysisWarning);
    }
    
    /// <summary>
    /// Describes one link through three getters: its two end nodes as IContextNode interface
    /// pointers and a ContextLinkDirection value.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("715389A8-84B1-3B52-98FC-E2CCCD27D4B9")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(1)))]
    public interface IContextLink {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetDestinationNode([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out IContextNode ppDstContextNodeId);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetSourceNode([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out IContextNode ppSrcContextNodeId);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetContextLinkDirection(out ContextLinkDirection pContextLinkDirection);
    }

    /// <summary>
    /// Of the collection interfaces here, this is the only one with members that add or remove
    /// entries.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(1)))]
    [System.Runtime.InteropServices.GuidAttribute("2914EB5A-8B3D-4381-A733-1509A2295394")]
    public interface IContextLinks {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetCount(out uint pulCount);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetContextLink([System.Runtime.InteropServices.InAttribute()] uint ulIndex, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out IContextLink ppContextLink);
        
        /// <summary>
        /// The caller passes only the destination node and a direction and receives the new link
        /// through ppContextLinkToAdd. The source node is not a parameter, so it comes from the
        /// native side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddContextLink([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextNode pDestinationNode, [System.Runtime.InteropServices.InAttribute()] ContextLinkDirection linkDirection, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out IContextLink ppContextLinkToAdd);
        
        /// <summary>
        /// This takes the link object itself rather than an index, so a caller holding only an
        /// index fetches the link first with GetContextLink.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteContextLink([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IContextLink pContextLinkToDelete);
    }
}
