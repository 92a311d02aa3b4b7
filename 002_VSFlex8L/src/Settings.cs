namespace VSFlex8L
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Enumerations of the grid's type library that the interface and the wrapper name. The
    /// code names none of their members, so none is declared here.
    /// </summary>
    public enum AlignmentSettings { }
    public enum ArchiveInfoSettings { }
    public enum ArchiveSettings { }
    public enum CellPropertySettings { }
    public enum CollapsedSettings { }
    public enum DataTypeSettings { }
    public enum GridStyleSettings { }
    public enum NodeTypeSettings { }
    public enum RowStatusSettings { }
    public enum SaveLoadSettings { }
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
