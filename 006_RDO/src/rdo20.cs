#pragma warning disable 1591

namespace RDO
{
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FLicensed)]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("5EBB68F6-3BF1-11CF-814C-00AA00A40C25")]
    [ComSourceInterfaces("RDO.rdoEnvironmentEvents\0\0")]
    [DefaultMember("rdoConnections")]
    [ComImport]
    public partial class rdoEnvironmentClass : _rdoEnvironment, rdoEnvironment, rdoEnvironmentEvents_Event
    {
        /// <summary>
        /// Constructing this ComImport class asks COM to create the object registered under the
        /// class Guid, and the licensed type-library flag means creation can fail where the server
        /// requires a license. With ClassInterface.None, COM reaches only the members of the
        /// implemented interfaces, and each extern method forwards to the server. BeginTrans,
        /// CommitTrans and RollbackTrans share their names with the three events on
        /// rdoEnvironmentEvents.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(5)]
        public virtual extern void BeginTrans();

        /// <summary>
        /// Close acts on the server object only; the managed wrapper is not released by this call
        /// and is freed by garbage collection or Marshal.ReleaseComObject.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Close();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(7)]
        public virtual extern void CommitTrans();

        [DispId(8)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void RollbackTrans();

        /// <summary>
        /// Strings cross as BSTR and each optional object travels as a VARIANT; a C# caller that
        /// omits one passes Type.Missing, which the server sees as an absent argument, while an
        /// explicit null sends an empty VARIANT instead. The result comes back as a COM interface
        /// pointer wrapped as rdoConnection.
        /// </summary>
        [DispId(9)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern rdoConnection OpenConnection([In] [MarshalAs(UnmanagedType.BStr)] string dsName, [In] [MarshalAs(UnmanagedType.Struct)] [Optional] object Prompt, [Optional] [MarshalAs(UnmanagedType.Struct)] [In] object Readonly, [Optional] [In] [MarshalAs(UnmanagedType.Struct)] object Connect, [Optional] [In] [MarshalAs(UnmanagedType.Struct)] object Options);

        /// <summary>
        /// Hidden and restricted in the type library, so object browsers and scripting clients do
        /// not list it; unlike OpenConnection it has no Options argument and uses dispatch ID 100.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(100)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        public virtual extern rdoConnection RDCOpenConnection([MarshalAs(UnmanagedType.BStr)] [In] string dsName, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Prompt, [MarshalAs(UnmanagedType.Struct)] [In] [Optional] object Readonly, [Optional] [In] [MarshalAs(UnmanagedType.Struct)] object Connect);

        /// <summary>
        /// Hands back an rdoEngine interface pointer wrapped by the runtime; like the other hidden
        /// members, late-bound callers must know its dispatch ID or name.
        /// </summary>
        [DispId(101)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        public virtual extern rdoEngine GetOwner();

        /// <summary>
        /// Same parameter list and marshaling as OpenConnection, but a separate dispatch ID (39)
        /// and hidden from the type library.
        /// </summary>
        [DispId(39)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern rdoConnection OpenConnectionA([In] [MarshalAs(UnmanagedType.BStr)] string dsName, [Optional] [MarshalAs(UnmanagedType.Struct)] [In] object Prompt, [MarshalAs(UnmanagedType.Struct)] [In] [Optional] object Readonly, [Optional] [In] [MarshalAs(UnmanagedType.Struct)] object Connect, [MarshalAs(UnmanagedType.Struct)] [Optional] [In] object Options);

        /// <summary>
        /// Mirrors RDCOpenConnection's four-argument shape under dispatch ID 130, so no Options
        /// value can be passed through this entry point.
        /// </summary>
        [DispId(130)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        public virtual extern rdoConnection RDCOpenConnectionA([In] [MarshalAs(UnmanagedType.BStr)] string dsName, [MarshalAs(UnmanagedType.Struct)] [In] [Optional] object Prompt, [Optional] [In] [MarshalAs(UnmanagedType.Struct)] object Readonly, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Connect);
    }

    /// <summary>
    /// Declared IDispatch-only, so the server calls these handlers through IDispatch::Invoke by
    /// dispatch ID; IDs 1 to 3 must stay matched to the server's type library, while member order
    /// here does not affect routing.
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("8B39DFBC-3647-11CF-814A-00AA00A40C25")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface rdoEnvironmentEvents
    {
        /// <summary>
        /// PreserveSig with a void return means no HRESULT is turned into an exception on this
        /// path; each event method takes no arguments, matching the parameterless delegates below.
        /// </summary>
        [PreserveSig]
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void BeginTrans();

        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        void CommitTrans();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(3)]
        [PreserveSig]
        void RollbackTrans();
    }

    /// <summary>
    /// ComVisible(false) hides the delegate from COM, so it is used only on the managed side; its
    /// empty signature mirrors rdoEnvironmentEvents.BeginTrans, and the next two delegates do the
    /// same for CommitTrans and RollbackTrans.
    /// </summary>
    [ComVisible(false)]
    public delegate void rdoEnvironmentEvents_BeginTransEventHandler();

    [ComVisible(false)]
    public delegate void rdoEnvironmentEvents_CommitTransEventHandler();

    [ComVisible(false)]
    public delegate void rdoEnvironmentEvents_RollbackTransEventHandler();

    /// <summary>
    /// A dual interface with no InterfaceType attribute is bound through its vtable, so members
    /// must stay in this declared order: moving one shifts every later slot and calls land on the
    /// wrong server method. Attribute order on a member does not matter.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [Guid("5E71F053-551F-11CF-8152-00AA00A40C25")]
    public interface rdoEnvironments : IEnumerable
    {
        [DispId(1)]
        int Count
        {
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>
        /// Both accessors are hidden and restricted; the setter's value is marked In, so it is only
        /// sent to the server and never read back.
        /// </summary>
        [DispId(2)]
        bool Editable
        {
            [DispId(2)]
            [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;

            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
            [DispId(2)]
            [param: In]
            set;
        }

        /// <summary>
        /// ItemToRemove is declared object and marshaled as a VARIANT, so the managed side places
        /// no limit on what it holds; the server decides what it accepts, and a failing HRESULT
        /// surfaces here as an exception.
        /// </summary>
        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Remove([In] [MarshalAs(UnmanagedType.Struct)] object ItemToRemove);

        /// <summary>
        /// Takes the environment as a COM interface pointer rather than a VARIANT, so the argument
        /// must be a wrapped rdoEnvironment or a managed object implementing it that the runtime
        /// can expose to COM.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Add([In] [MarshalAs(UnmanagedType.Interface)] rdoEnvironment prdoEnvironment);

        [DispId(7)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Refresh();

        /// <summary>
        /// Dispatch ID 0 makes this indexer the collection's default member, so late-bound callers
        /// can index the collection without naming Item; the index travels as a VARIANT, like
        /// Remove's argument.
        /// </summary>
        [DispId(0)]
        rdoEnvironment this[[In] [MarshalAs(UnmanagedType.Struct)] object Index]
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [DispId(0)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Dispatch ID -4 is the standard new-enum ID, and the custom marshaler wraps the server's
        /// variant enumerator as a managed IEnumerator. The new modifier hides
        /// IEnumerable.GetEnumerator so that foreach reaches this slot.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        new IEnumerator GetEnumerator();

        /// <summary>
        /// Clear is hidden and restricted here, whereas rdoErrors exposes its Clear without those
        /// flags.
        /// </summary>
        [DispId(9)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Clear();

        /// <summary>
        /// RemoveA and get_ItemA take the same VARIANT argument as Remove and the indexer, under
        /// their own dispatch IDs, 0x19 and 0x14.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [DispId(0x19)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void RemoveA([In] [MarshalAs(UnmanagedType.Struct)] object ItemToRemove);

        [DispId(0x14)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        rdoEnvironment get_ItemA([In] [MarshalAs(UnmanagedType.Struct)] object Index);

        /// <summary>
        /// Fox_GetHeadPos writes a position into pPos, and Fox_GetNext and Fox_GetPrev take pPos by
        /// reference so the server can both read and update it. Each returns an item through
        /// lplpItem, so the same variable has to be passed back on each call.
        /// </summary>
        [DispId(30)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Fox_GetHeadPos(out int pPos);

        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [DispId(0x1f)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Fox_GetNext([In] [Out] ref int pPos, [MarshalAs(UnmanagedType.Interface)] out rdoEnvironment lplpItem);

        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x20)]
        void Fox_GetPrev([In] [Out] ref int pPos, [MarshalAs(UnmanagedType.Interface)] out rdoEnvironment lplpItem);

        /// <summary>
        /// Takes a plain integer Index instead of a VARIANT and returns the item through an out
        /// interface pointer rather than a return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [DispId(0x21)]
        void Fox_GetItem([In] int Index, [MarshalAs(UnmanagedType.Interface)] out rdoEnvironment lplpItem);
    }

    /// <summary>
    /// Dual and bound by vtable order like the collections, so member order is fixed. DefaultMember
    /// names Description, which also carries dispatch ID 0, so both late-bound COM callers and
    /// reflection's default-member lookup resolve to the description text.
    /// </summary>
    [ComImport]
    [DefaultMember("Description")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [Guid("B541C034-63BC-11CE-920C-08002B369A33")]
    public interface rdoError
    {
        /// <summary>
        /// Number, HelpContext and SQLRetcode are 32-bit integers, while the string properties come
        /// back as BSTRs converted to managed strings.
        /// </summary>
        [DispId(1)]
        int Number
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [DispId(1)]
            get;
        }

        [DispId(2)]
        string Source
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        [DispId(0)]
        string Description
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(0)]
            get;
        }

        [DispId(4)]
        int HelpContext
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [DispId(4)]
            get;
        }

        [DispId(5)]
        string HelpFile
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(5)]
            get;
        }

        [DispId(6)]
        string SQLState
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(6)]
            get;
        }

        [DispId(7)]
        int SQLRetcode
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [DispId(7)]
            get;
        }

        /// <summary>
        /// The four hidden, restricted properties ending in A are read-only strings in their own
        /// vtable slots with dispatch IDs 0x16, 20, 0x19 and 0x1a, separate from Source,
        /// Description, HelpFile and SQLState.
        /// </summary>
        [DispId(0x16)]
        string SourceA
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
            [DispId(0x16)]
            get;
        }

        [DispId(20)]
        string DescriptionA
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(20)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
            get;
        }

        [DispId(0x19)]
        string HelpFileA
        {
            [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
            [DispId(0x19)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        [DispId(0x1a)]
        string SQLStateA
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [DispId(0x1a)]
            [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
            get;
        }
    }

    /// <summary>
    /// Matches rdoEnvironments slot for slot, with rdoError in place of rdoEnvironment, so the same
    /// vtable-order rule applies; here Remove and Add are hidden and restricted, while Clear is
    /// public.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    [Guid("2E7464A0-6ED1-11CE-9223-08002B369A33")]
    public interface rdoErrors : IEnumerable
    {
        [DispId(1)]
        int Count
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [DispId(1)]
            get;
        }

        [DispId(2)]
        bool Editable
        {
            [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [DispId(2)]
            get;

            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
            [param: In]
            set;
        }

        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Remove([In] [MarshalAs(UnmanagedType.Struct)] object ItemToRemove);

        /// <summary>
        /// Unlike rdoEnvironments.Add, the error is passed as a plain IDispatch object, so any
        /// dispatch-capable object marshals and the interop layer does not check that it is an
        /// rdoError.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        void Add([MarshalAs(UnmanagedType.IDispatch)] [In] object prdoError);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(7)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void Refresh();

        /// <summary>
        /// Default member through dispatch ID 0, indexed by a VARIANT as in rdoEnvironments.
        /// </summary>
        [DispId(0)]
        rdoError this[[MarshalAs(UnmanagedType.Struct)] [In] object Index]
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [DispId(0)]
            get;
        }

        /// <summary>
        /// Same enumeration path as rdoEnvironments.GetEnumerator; the enumerator yields objects,
        /// so a foreach typed as rdoError casts each item.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        new IEnumerator GetEnumerator();

        [DispId(9)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Clear();

        [DispId(0x19)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void RemoveA([In] [MarshalAs(UnmanagedType.Struct)] object ItemToRemove);

        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(0x14)]
        rdoError get_ItemA([MarshalAs(UnmanagedType.Struct)] [In] object Index);

        /// <summary>
        /// These position members follow the same pPos pattern as the rdoEnvironments ones,
        /// returning rdoError items.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [DispId(30)]
        void Fox_GetHeadPos(out int pPos);

        [DispId(0x1f)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Fox_GetNext([In] [Out] ref int pPos, [MarshalAs(UnmanagedType.Interface)] out rdoError lplpItem);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x20)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        void Fox_GetPrev([In] [Out] ref int pPos, [MarshalAs(UnmanagedType.Interface)] out rdoError lplpItem);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x21)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        void Fox_GetItem([In] int Index, [MarshalAs(UnmanagedType.Interface)] out rdoError lplpItem);
    }

    /// <summary>
    /// Values are marshaled as 32-bit integers, so the numbers, not the member order, are what the
    /// server receives. rdLocaleSystem is 0 even though it is listed last, so it is the value a
    /// default-initialized field of this type holds.
    /// </summary>
    [Guid("B8F425A0-AB49-11CE-9296-08002B369A33")]
    public enum rdoLocaleIDConstants
    {
        rdLocaleEnglish = 1,
        rdLocaleFrench = 2,
        rdLocaleGerman = 3,
        rdLocaleItalian = 4,
        rdLocaleJapanese = 5,
        rdLocaleSpanish = 6,
        rdLocaleChinese = 7,
        rdLocaleSimplifiedChinese = 8,
        rdLocaleKorean = 9,
        rdLocaleSystem = 0,
    }
}

#pragma warning restore 1591
