namespace VSFlex8L
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Enumerations of the grid's type library that the interface and the wrapper name. The
    /// code names none of their members, so none is declared here.
    /// </summary>
    public enum AlignmentSettings { }
    public enum AllowUserResizeSettings { }
    public enum ArchiveInfoSettings { }
    public enum ArchiveSettings { }
    public enum CellPropertySettings { }
    public enum CollapsedSettings { }
    public enum DataTypeSettings { }
    public enum EditableSettings { }
    public enum FillStyleSettings { }
    public enum FocusRectSettings { }
    public enum GridStyleSettings { }
    public enum MergeSettings { }
    public enum MousePointerSettings { }
    public enum NodeTypeSettings { }
    public enum PictureAlignmentSettings { }
    public enum PictureTypeSettings { }
    public enum RedrawSettings { }
    public enum RowStatusSettings { }
    public enum SaveLoadSettings { }
    public enum ScrollBarsSettings { }
    public enum SelModeSettings { }
    public enum ShowSelSettings { }
    public enum SortSettings { }
    public enum SubtotalSettings { }
    public enum TextStyleSettings { }

    /// <summary>
    /// The data object handed to the OLE drag-and-drop events, passed as an IDispatch pointer.
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface VSDataObject
    {
    }
}
