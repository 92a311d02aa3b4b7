#pragma warning disable CS1591

namespace MSMask
{
    using System.Runtime.InteropServices;
    using System;
    using System.Reflection;
    
        [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Reflection.DefaultMemberAttribute("defaultText")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("MSMask.MaskEdBoxEvents\0\0")]
    [System.Runtime.InteropServices.GuidAttribute("C932BA85-4374-101B-A56C-00AA003668DC")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(38)))]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public partial class MaskEdBoxClass : IMSMask, MaskEdBox, MaskEdBoxEvents_Event
    {
        // Methods
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void let_MouseIcon([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IPictureDisp")] stdole.IPictureDisp ppMouseIcon);
        
        /// <summary>
        /// PreserveSig makes the runtime hand back the COM HRESULT instead of turning a failure
        /// into an exception. Because AboutBox and Refresh return void, that HRESULT is dropped, so
        /// a failing call returns silently. let_MouseIcon above and OLEDrag below do not set the
        /// flag, so a failure in either one throws COMException.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(((System.Runtime.CompilerServices.MethodImplOptions)(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)))]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void AboutBox();
        
        /// <summary>
        /// ClassInterfaceType.None means no class interface is generated for MaskEdBoxClass, so
        /// each method is reached through an interface it implements. Keep each DispId equal to the
        /// one on the matching IMSMask member, here -550.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(((System.Runtime.CompilerServices.MethodImplOptions)(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)))]
        [System.Runtime.InteropServices.DispIdAttribute(-550)]
        public virtual extern void Refresh();
        
        /// <summary>
        /// Without PreserveSig, a failing HRESULT from the control surfaces as a COMException.
        /// DispId 1552 also appears on MaskEdBoxEvents.OLESetData, but the two do not clash because
        /// dispatch ids are resolved separately for each interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1552)]
        public virtual extern void OLEDrag();
    }
    
    /// <summary>
    /// ComImport with this GUID is what lets a cast of a COM object to IVBDataObject succeed, since
    /// the runtime queries for exactly this interface id. GetData and GetFormat take the same short
    /// format code, while SetData takes its value and format as VARIANTs.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("2334D2B1-713E-11CF-8AE5-00AA00C00905")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4304)))]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IVBDataObject
    {
        // Methods
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void Clear();
        
        /// <summary>
        /// UnmanagedType.Struct on an object return marshals a VARIANT. The result therefore
        /// arrives as the boxed managed type the VARIANT converts to, or as null for an empty
        /// VARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetData([System.Runtime.InteropServices.InAttribute()] short sFormat);
        
        /// <summary>
        /// A bool with no MarshalAs on a COM interface method is marshaled as VARIANT_BOOL, where
        /// true is -1 on the native side. The runtime converts that value, so callers only need to
        /// test the bool.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        bool GetFormat([System.Runtime.InteropServices.InAttribute()] short sFormat);
        
        /// <summary>
        /// Both parameters are optional VARIANTs, so a caller may leave either one out. The value
        /// comes first and the format second, and the format is typed object here rather than short
        /// as in GetData.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        void SetData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vValue, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vFormat);
    }
    
    /// <summary>
    /// Deriving from IEnumerable lets foreach walk the list. Enumeration goes through the
    /// custom-marshaled GetEnumerator below, while Add, Clear and Remove change the list.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("2334D2B3-713E-11CF-8AE5-00AA00C00905")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4304)))]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IVBDataObjectFiles : System.Collections.IEnumerable
    {
        // Methods
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        void Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrFilename, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vIndex);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        void Clear();
        
        /// <summary>
        /// vIndex is a VARIANT, so the caller's boxed value is passed as given and its accepted
        /// range is decided on the COM side. A rejected index raises COMException because the
        /// method does not use PreserveSig.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        void Remove([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vIndex);
        
        /// <summary>
        /// DispId -4 is the standard COM enumeration id. The custom marshaler wraps the
        /// IEnumVARIANT returned by the COM object as an IEnumerator, which is what makes the
        /// IEnumerable base and foreach work. The assembly-qualified marshaler name must resolve at
        /// run time, or the call fails.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// Its four members repeat the ones on MaskEdBoxClass with identical DispIds and MethodImpl
    /// flags. DefaultMember names defaultText for callers that use default-member access through
    /// reflection.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("4D6CC9A0-DF77-11CF-8E74-00A0C90F26F8")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4304)))]
    [System.Reflection.DefaultMemberAttribute("defaultText")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IMSMask
    {
        // Methods
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void let_MouseIcon([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IPictureDisp")] stdole.IPictureDisp ppMouseIcon);
        
        /// <summary>
        /// Keep PreserveSig in step with the class version. If it changed on one side only, the
        /// same failure would throw through one path and pass silently through the other.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(((System.Runtime.CompilerServices.MethodImplOptions)(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)))]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void AboutBox();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(((System.Runtime.CompilerServices.MethodImplOptions)(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)))]
        [System.Runtime.InteropServices.DispIdAttribute(-550)]
        void Refresh();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1552)]
        void OLEDrag();
    }
    
    /// <summary>
    /// Values cross COM as plain integers, so the control sees each member's number, not its name,
    /// and renumbering breaks existing callers. Values 16 through 98 have no name, and casting one
    /// of them to this enum gives an unnamed value rather than an error.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C932BA94-4374-101B-A56C-00AA003668DC")]
    public enum MousePointerConstants
    {
        
        /// <summary>
        /// Zero is also default(MousePointerConstants), so an unset field or variable of this type
        /// reads as mskDefault.
        /// </summary>
        mskDefault = 0,
        
        mskArrow = 1,
        
        mskCross = 2,
        
        mskIBeam = 3,
        
        mskIcon = 4,
        
        mskSize = 5,
        
        mskSizeNESW = 6,
        
        mskSizeNS = 7,
        
        mskSizeNWSE = 8,
        
        mskSizeEW = 9,
        
        mskUpArrow = 10,
        
        mskHourglass = 11,
        
        mskNoDrop = 12,
        
        mskArrowHourglass = 13,
        
        mskArrowQuestion = 14,
        
        mskSizeAll = 15,
        
        /// <summary>
        /// The values jump from 15 straight to 99. A range check such as 0 to 15 would reject this
        /// member.
        /// </summary>
        mskCustom = 99,
    }
    
    /// <summary>
    /// Only 0 and 1 are defined, and zero, mskOLEDragManual, is what an unset value of this enum
    /// holds.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("D8898460-742F-11CF-8AEA-00AA00C00905")]
    public enum OLEDragConstants
    {
        
        mskOLEDragManual = 0,
        
        mskOLEDragAutomatic = 1,
    }
    
    /// <summary>
    /// Defines 0 to 2, while OLEDragConstants stops at 1. The two enums are not interchangeable
    /// even though they share a prefix: 1 means manual here and automatic there.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("D8898461-742F-11CF-8AEA-00AA00C00905")]
    public enum OLEDropConstants
    {
        
        mskOLEDropNone = 0,
        
        mskOLEDropManual = 1,
        
        mskOLEDropAutomatic = 2,
    }
    
    /// <summary>
    /// Copy (1), Move (2) and Scroll (the sign bit) occupy distinct bits, so they can be combined
    /// with | and tested with &amp;. The enum has no Flags attribute, so ToString on a combination
    /// such as 3 prints the number instead of member names. The event parameters that carry these
    /// values are typed int, so casts are needed.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("D8898463-742F-11CF-8AEA-00AA00C00905")]
    public enum OLEDropEffectConstants
    {
        
        /// <summary>
        /// Zero has no bits set, so (effect &amp; (int)mskOLEDropEffectNone) is always 0. Test for
        /// it with effect == 0 instead.
        /// </summary>
        mskOLEDropEffectNone = 0,
        
        mskOLEDropEffectCopy = 1,
        
        mskOLEDropEffectMove = 2,
        
        /// <summary>
        /// -2147483648 is int.MinValue, with only the top bit set, so a test such as effect &gt; 0
        /// misses it. Use (effect &amp; (int)mskOLEDropEffectScroll) != 0 instead. For example,
        /// Copy | Scroll is -2147483647.
        /// </summary>
        mskOLEDropEffectScroll = -2147483648,
    }
    
    /// <summary>
    /// InterfaceIsIDispatch means the control calls these methods through IDispatch::Invoke,
    /// matching them by DispId rather than by position in the interface. Any handler interface must
    /// therefore keep these ids. Each method here uses PreserveSig, and ref parameters are passed
    /// by reference, so values a handler writes are returned to the caller.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C932BA87-4374-101B-A56C-00AA003668DC")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4112)))]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface MaskEdBoxEvents
    {
        // Methods
        [System.Runtime.CompilerServices.MethodImplAttribute(((System.Runtime.CompilerServices.MethodImplOptions)(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)))]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void Change();
        
        /// <summary>
        /// Both arguments are ref: InvalidText is a BSTR the handler may replace, and StartPosition
        /// is a 16-bit short, so it cannot hold a position above 32767.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(((System.Runtime.CompilerServices.MethodImplOptions)(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)))]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        void ValidationError([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string InvalidText, ref short StartPosition);
        
        /// <summary>
        /// KeyCode and Shift are passed by value, so a handler's changes to them are not returned.
        /// Among the key events, only KeyPress passes its key by ref.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(((System.Runtime.CompilerServices.MethodImplOptions)(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)))]
        [System.Runtime.InteropServices.DispIdAttribute(-602)]
        void KeyDown(short KeyCode, short Shift);
        
        /// <summary>
        /// KeyAscii is ref, so a handler can overwrite it and the new value goes back to the
        /// caller. It is a short, so a cast is needed when comparing it with a char.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(((System.Runtime.CompilerServices.MethodImplOptions)(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)))]
        [System.Runtime.InteropServices.DispIdAttribute(-603)]
        void KeyPress(ref short KeyAscii);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(((System.Runtime.CompilerServices.MethodImplOptions)(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)))]
        [System.Runtime.InteropServices.DispIdAttribute(-604)]
        void KeyUp(short KeyCode, short Shift);
        
        /// <summary>
        /// AllowedEffects is an int, not OLEDropEffectConstants. Combine enum members with casts:
        /// (int)mskOLEDropEffectCopy | (int)mskOLEDropEffectMove gives 3.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(((System.Runtime.CompilerServices.MethodImplOptions)(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)))]
        [System.Runtime.InteropServices.DispIdAttribute(1550)]
        void OLEStartDrag([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] ref DataObject Data, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int AllowedEffects);
        
        /// <summary>
        /// Effect carries bits from OLEDropEffectConstants. DefaultCursors is a ref bool, which is
        /// marshaled as VARIANT_BOOL by default.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(((System.Runtime.CompilerServices.MethodImplOptions)(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)))]
        [System.Runtime.InteropServices.DispIdAttribute(1551)]
        void OLEGiveFeedback([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int Effect, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref bool DefaultCursors);
        
        /// <summary>
        /// DataFormat is a short, like the sFormat argument of IVBDataObject.GetData and GetFormat,
        /// so the same code can be passed straight through.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(((System.Runtime.CompilerServices.MethodImplOptions)(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)))]
        [System.Runtime.InteropServices.DispIdAttribute(1552)]
        void OLESetData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] ref DataObject Data, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short DataFormat);
        
        /// <summary>
        /// Effect is an in/out int that may hold several OLEDropEffectConstants bits at once, so
        /// read it with &amp; rather than ==.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(((System.Runtime.CompilerServices.MethodImplOptions)(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)))]
        [System.Runtime.InteropServices.DispIdAttribute(1553)]
        void OLECompleteDrag([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int Effect);
        
        /// <summary>
        /// Has the same parameters as OLEDragDrop plus a trailing State. Button, Shift and State
        /// are shorts and X and Y are floats, all passed by ref, so a handler's writes are
        /// returned.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(((System.Runtime.CompilerServices.MethodImplOptions)(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)))]
        [System.Runtime.InteropServices.DispIdAttribute(1554)]
        void OLEDragOver([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] ref DataObject Data, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int Effect, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short State);
        
        /// <summary>
        /// Has no State argument, unlike OLEDragOver. The two matching delegates below must keep
        /// these exact parameter lists.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(((System.Runtime.CompilerServices.MethodImplOptions)(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)))]
        [System.Runtime.InteropServices.DispIdAttribute(1555)]
        void OLEDragDrop([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] ref DataObject Data, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int Effect, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);
    }
    
    /// <summary>
    /// ComVisible(false) keeps the delegate out of COM type exports. Its empty parameter list
    /// matches MaskEdBoxEvents.Change.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void MaskEdBoxEvents_ChangeEventHandler();
    
    /// <summary>
    /// Repeats the BStr marshaling and ref modifiers of MaskEdBoxEvents.ValidationError. Without
    /// ref, a handler's edits would not be returned.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void MaskEdBoxEvents_ValidationErrorEventHandler([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string InvalidText, ref short StartPosition);
    
    /// <summary>
    /// Takes both arguments by value, like MaskEdBoxEvents.KeyDown.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void MaskEdBoxEvents_KeyDownEventHandler(short KeyCode, short Shift);
    
    /// <summary>
    /// The ref on KeyAscii must stay so that a handler's replacement key reaches the caller.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void MaskEdBoxEvents_KeyPressEventHandler(ref short KeyAscii);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void MaskEdBoxEvents_KeyUpEventHandler(short KeyCode, short Shift);
    
    /// <summary>
    /// The parameter list must stay identical to MaskEdBoxEvents.OLEStartDrag, including the In/Out
    /// attributes on both ref arguments.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void MaskEdBoxEvents_OLEStartDragEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] ref DataObject Data, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int AllowedEffects);
    
    /// <summary>
    /// Matches OLEGiveFeedback: an int effect mask and a bool, both ref.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void MaskEdBoxEvents_OLEGiveFeedbackEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int Effect, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref bool DefaultCursors);
    
    /// <summary>
    /// The short DataFormat and the ref DataObject mirror MaskEdBoxEvents.OLESetData.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void MaskEdBoxEvents_OLESetDataEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] ref DataObject Data, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short DataFormat);
    
    /// <summary>
    /// Effect stays an int mask here as well, so callers cast OLEDropEffectConstants members when
    /// testing it.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void MaskEdBoxEvents_OLECompleteDragEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int Effect);
    
    /// <summary>
    /// Has seven ref parameters in the same order as MaskEdBoxEvents.OLEDragOver. Reordering X and
    /// Y or dropping State would break the match.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void MaskEdBoxEvents_OLEDragOverEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] ref DataObject Data, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int Effect, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short State);
    
    /// <summary>
    /// Has six ref parameters with no State, mirroring MaskEdBoxEvents.OLEDragDrop, and must change
    /// whenever that method changes.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void MaskEdBoxEvents_OLEDragDropEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] ref DataObject Data, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int Effect, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);
}
