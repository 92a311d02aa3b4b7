/*
 * Declares the managed view of a COM common-dialog component: a coclass and its dispatch interface
 * whose extern methods forward calls to the native object, enums of flag and error values, and the
 * plumbing for its event connection point. The event provider is built from an object cast to a
 * connection-point container. Init then looks up the events connection point on that container and
 * creates an empty list for sink helpers, so the constructor must have run first. Dispose runs the
 * instance's finalizer through reflection and then suppresses it.
 */
namespace MSComDlg
{
    /// <summary>
    /// With ClassInterfaceType.None no class interface is generated, so COM sees this helper only
    /// through the events interface it implements.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class ICommonDialogEvents_SinkHelper : MSComDlg.ICommonDialogEvents
    {
        
        /// <summary>
        /// Set to zero by the constructor and public so other code can record a connection cookie
        /// on it; nothing here changes it afterwards.
        /// </summary>
        public int m_dwCookie;
        
        internal ICommonDialogEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
        }
    }
    
    internal sealed partial class ICommonDialogEvents_EventProvider : MSComDlg.ICommonDialogEvents_Event, System.IDisposable
    {
        
        /// <summary>
        /// Assigned once in the constructor and used only by Init to find the connection point.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Stays null until Init runs, and stays null if the connection-point lookup in Init
        /// throws, because the list is created only after that lookup.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Filled through the out parameter of FindConnectionPoint in Init, so it is null before
        /// Init has run.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            // The events interface IID is built into a local because FindConnectionPoint takes it
            // by reference.
            System.Guid eventsIid = new System.Guid("F9043C87-F6F2-101A-A3C9-08002B2F49FB");
            // Fails with a NullReferenceException if the constructor was given null, since the
            // cast there lets null through.
            this.m_ConnectionPointContainer.FindConnectionPoint (ref eventsIid, out this.m_ConnectionPoint);
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public ICommonDialogEvents_EventProvider (object cpc)
        {
            // A non-null object that does not implement the container interface raises an
            // InvalidCastException here, so no provider is created for it.
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(cpc));
        }

        public void Dispose()
        {
            // MethodInfo.Invoke dispatches the virtual Finalize, so this runs the finalizer
            // defined for the instance's own type rather than the empty one on object.
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            // The cleanup has already run above, so the collector is told not to run the finalizer
            // a second time.
            System.GC.SuppressFinalize(this);
        }
    }
}
namespace MSComDlg
{
    /// <summary>
    /// Each value is a distinct power of two, so options combine with bitwise OR, for example
    /// RGBInit plus HelpButton gives 1 | 8 = 9.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("05428B51-E613-11CD-A2D5-08002B336F60")]
    public enum ColorConstants
    {
        
        cdlCCRGBInit = 1,
        
        cdlCCFullOpen = 2,
        
        cdlCCPreventFullOpen = 4,
        
        cdlCCHelpButton = 8,
    }
    
    /// <summary>
    /// ComImport makes the runtime treat this as an existing COM interface with the given GUID.
    /// Calls are routed by the DispId numbers, which must match the coclass below.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Reflection.DefaultMemberAttribute("_Action")]
    [System.Runtime.InteropServices.GuidAttribute("083039C2-13F4-11D1-8B7E-0000F8754DA1")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4304)))]
    public interface ICommonDialog
    {
        
        /// <summary>
        /// The six Show methods use DispIds 30 to 35 in order, and each coclass method repeats the
        /// same number.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        void ShowOpen();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        void ShowSave();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        void ShowColor();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        void ShowFont();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        void ShowPrinter();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        void ShowHelp();
        
        /// <summary>
        /// AboutBox uses a negative DispId, which keeps it apart from the 30 to 35 range used by
        /// the dialog methods.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(-552)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void AboutBox();
    }
}
namespace MSComDlg
{
    /// <summary>
    /// The source-interface string is a null-separated list closed by a double null, and here it
    /// names only ICommonDialogEvents. ComDefaultInterface makes ICommonDialog the interface COM
    /// clients get by default.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("F9043C85-F6F2-101A-A3C9-08002B2F49FB")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(38)))]
    [System.Reflection.DefaultMemberAttribute("_Action")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("MSComDlg.ICommonDialogEvents\0\0")]
    [System.Runtime.InteropServices.ComDefaultInterfaceAttribute(typeof(MSComDlg.ICommonDialog))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    public class CommonDialogClass : MSComDlg.ICommonDialog, MSComDlg.CommonDialog, MSComDlg.ICommonDialogEvents_Event
    {
        /// <summary>
        /// Extern with InternalCall means there is no managed body; the runtime forwards each call
        /// to the underlying COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        public virtual extern void ShowOpen();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        public virtual extern void ShowSave();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        public virtual extern void ShowColor();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        public virtual extern void ShowFont();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        public virtual extern void ShowPrinter();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        public virtual extern void ShowHelp();
        
        /// <summary>
        /// Carries the same DispId and TypeLibFunc value as the interface declaration, so both
        /// resolve to the same member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(-552)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void AboutBox();
    }
}
namespace MSComDlg
{
    /// <summary>
    /// The codes are exact values, not bits, so compare them with equality. Most fall in the 20000
    /// to 32765 range, but cdlDialogFailure is -32768, the smallest short value.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("05428B54-E613-11CD-A2D5-08002B336F60")]
    public enum ErrorConstants
    {
        
        cdlInvalidPropertyValue = 380,
        
        cdlGetNotSupported = 394,
        
        cdlSetNotSupported = 383,
        
        cdlAlloc = 32752,
        
        cdlCancel = 32755,
        
        cdlDialogFailure = -32768,
        
        cdlFindResFailure = 32761,
        
        cdlHelp = 32751,
        
        cdlInitialization = 32765,
        
        cdlLoadResFailure = 32760,
        
        cdlLoadStrFailure = 32762,
        
        cdlLockResFailure = 32759,
        
        cdlMemAllocFailure = 32758,
        
        cdlMemLockFailure = 32757,
        
        cdlNoFonts = 24574,
        
        cdlBufferTooSmall = 20476,
        
        cdlInvalidFileName = 20477,
        
        cdlSubclassFailure = 20478,
        
        cdlCreateICFailure = 28661,
        
        cdlDndmMismatch = 28662,
        
        cdlGetDevModeFail = 28666,
        
        cdlInitFailure = 28665,
        
        cdlLoadDrvFailure = 28667,
        
        cdlNoDefaultPrn = 28663,
        
        cdlNoDevices = 28664,
        
        cdlParseFailure = 28669,
        
        /// <summary>
        /// This member and cdlSetupFailure are the only entries here that carry a TypeLibVar
        /// attribute.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        cdlPrinterCodes = 28671,
        
        cdlPrinterNotFound = 28660,
        
        cdlRetDefFailure = 28668,
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        cdlSetupFailure = 28670,
        
        cdlNoTemplate = 32764,
        
        cdlNoInstance = 32763,
        
        /// <summary>
        /// The lowest code in the enum, well below the dialog and printer groups.
        /// </summary>
        cdlInvalidSafeModeProcCall = 680,
    }
    
    /// <summary>
    /// Every value is a single bit, so options combine with OR, for example FileMustExist |
    /// HideReadOnly = 4096 + 4 = 4100. Values jump from 16 to 256 and from 32768 to 262144.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("05428B52-E613-11CD-A2D5-08002B336F60")]
    public enum FileOpenConstants
    {
        
        cdlOFNReadOnly = 1,
        
        cdlOFNOverwritePrompt = 2,
        
        cdlOFNHideReadOnly = 4,
        
        cdlOFNNoChangeDir = 8,
        
        cdlOFNHelpButton = 16,
        
        cdlOFNNoValidate = 256,
        
        cdlOFNAllowMultiselect = 512,
        
        cdlOFNExtensionDifferent = 1024,
        
        cdlOFNPathMustExist = 2048,
        
        cdlOFNFileMustExist = 4096,
        
        cdlOFNCreatePrompt = 8192,
        
        cdlOFNShareAware = 16384,
        
        cdlOFNNoReadOnlyReturn = 32768,
        
        cdlOFNNoLongNames = 262144,
        
        cdlOFNExplorer = 524288,
        
        cdlOFNNoDereferenceLinks = 1048576,
        
        cdlOFNLongNames = 2097152,
    }
    
    /// <summary>
    /// Single-bit options combine with OR, and cdlCFBoth is already such a combination: ScreenFonts
    /// 1 | PrinterFonts 2 = 3.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("05428B53-E613-11CD-A2D5-08002B336F60")]
    public enum FontsConstants
    {
        
        cdlCFScreenFonts = 1,
        
        cdlCFPrinterFonts = 2,
        
        cdlCFBoth = 3,
        
        cdlCFHelpButton = 4,
        
        cdlCFEffects = 256,
        
        cdlCFApply = 512,
        
        cdlCFANSIOnly = 1024,
        
        cdlCFNoVectorFonts = 2048,
        
        cdlCFNoSimulations = 4096,
        
        cdlCFLimitSize = 8192,
        
        cdlCFFixedPitchOnly = 16384,
        
        cdlCFWYSIWYG = 32768,
        
        cdlCFForceFontExist = 65536,
        
        cdlCFScalableOnly = 131072,
        
        cdlCFTTOnly = 262144,
        
        cdlCFNoFaceSel = 524288,
        
        cdlCFNoStyleSel = 1048576,
        
        cdlCFNoSizeSel = 2097152,
    }
    
    /// <summary>
    /// These values are not bit flags and several repeat, so treat them as single choices rather
    /// than combining them.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("05428B55-E613-11CD-A2D5-08002B336F60")]
    public enum HelpConstants
    {
        
        cdlHelpContext = 1,
        
        cdlHelpQuit = 2,
        
        cdlHelpIndex = 3,
        
        /// <summary>
        /// Shares the value 3 with cdlHelpIndex, so the two names cannot be told apart once stored
        /// as a number.
        /// </summary>
        cdlHelpContents = 3,
        
        cdlHelpHelpOnHelp = 4,
        
        cdlHelpSetIndex = 5,
        
        /// <summary>
        /// Shares the value 5 with cdlHelpSetIndex, so a switch on this enum cannot list both names
        /// as separate cases.
        /// </summary>
        cdlHelpSetContents = 5,
        
        cdlHelpContextPopup = 8,
        
        cdlHelpForceFile = 9,
        
        cdlHelpKey = 257,
        
        cdlHelpCommandHelp = 258,
        
        cdlHelpPartialKey = 261,
    }
}
