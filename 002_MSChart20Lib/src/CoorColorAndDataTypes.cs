/*
 * Declares COM-imported classes and interfaces through which .NET code drives chart coordinate,
 * data-grid and data-point objects and OLE data objects. Every member is marked InternalCall and
 * has no managed body, so each call is forwarded by the runtime's COM interop layer to the native
 * object, with arguments marshaled as their attributes direct. Using new on one of these ComImport
 * classes asks COM to create the class registered under its Guid. ClassInterfaceType.None means
 * the members are reached through the interfaces each class implements. DispId values give every
 * member a dispatch number for late-bound IDispatch calls, and the interfaces marked
 * InterfaceIsDual also allow early-bound vtable calls.
 */
namespace MSChart20Lib {
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Class CoorClass
    /// </summary>
    [ComImport()]
    [Guid("E9E074CA-BA0A-11D1-B137-0000F8753F5D")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class CoorClass : IVcCoor, Coor {
        
        /// <summary>
        /// X and Y travel together as single-precision floats in one call. DispId 3 matches
        /// IVcCoor.Set, so a late-bound call by dispatch number and a call through the interface
        /// reach the same member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void Set([In()] float X, [In()] float Y);
    }

    /// <summary>
    /// Class DataGridClass
    /// </summary>
    [ComImport()]
    [Guid("E9E074EB-BA0A-11D1-B137-0000F8753F5D")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class DataGridClass : IVcDataGrid, DataGrid {
        
        /// <summary>
        /// Every index and count in this class is a 16-bit short, so an int argument needs an
        /// explicit cast and values above 32767 cannot be expressed. Each Insert and Delete method
        /// takes a starting position followed by a Count.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        public virtual extern void DeleteColumns([In()] short Column, [In()] short Count);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern void InsertColumns([In()] short Column, [In()] short Count);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        public virtual extern void DeleteColumnLabels([In()] short LabelIndex, [In()] short Count);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8)]
        public virtual extern void InsertColumnLabels([In()] short LabelIndex, [In()] short Count);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(9)]
        public virtual extern void DeleteRows([In()] short Row, [In()] short Count);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10)]
        public virtual extern void InsertRows([In()] short Row, [In()] short Count);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(11)]
        public virtual extern void DeleteRowLabels([In()] short LabelIndex, [In()] short Count);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(12)]
        public virtual extern void InsertRowLabels([In()] short LabelIndex, [In()] short Count);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(13)]
        public virtual extern void RandomDataFill();
        
        /// <summary>
        /// All four sizes go in one call, ordered row labels, column labels, data rows, data
        /// columns. Because every parameter is short, swapped arguments still compile.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(14)]
        public virtual extern void SetSize([In()] short RowLabelCount, [In()] short ColumnLabelCount, [In()] short DataRowCount, [In()] short DataColumnCount);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(15)]
        public virtual extern void InitializeLabels();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(16)]
        public virtual extern void RandomFillColumns([In()] short Column, [In()] short Count);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(17)]
        public virtual extern void RandomFillRows([In()] short Row, [In()] short Count);
        
        /// <summary>
        /// The six shorts come in the order Top, Left, Bottom, Right, OverOffset, DownOffset, and
        /// nothing in the signature catches a misordered call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(18)]
        public virtual extern void MoveData([In()] short Top, [In()] short Left, [In()] short Bottom, [In()] short Right, [In()] short OverOffset, [In()] short DownOffset);
        
        /// <summary>
        /// Both results come back through out parameters rather than a return value. A caller
        /// writes GetData(1, 1, out double v, out short f) and reads the value and its flag
        /// afterwards, while Row and Column are inputs only.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(19)]
        public virtual extern void GetData([In()] short Row, [In()] short Column, out double DataPoint, out short nullFlag);
        
        /// <summary>
        /// Takes the same value and flag pair that GetData hands back, here as inputs, so a pair
        /// read from one cell can be written to another unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(20)]
        public virtual extern void SetData([In()] short Row, [In()] short Column, [In()] double DataPoint, [In()] short nullFlag);
        
        /// <summary>
        /// The native BSTR result is marshaled into a managed string, so callers receive an
        /// ordinary System.String.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(22)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CompositeColumnLabel([In()] short Column);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(23)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CompositeRowLabel([In()] short Row);
        
        /// <summary>
        /// get_RowLabel and set_RowLabel share DispId 24 because they are the read and write halves
        /// of one indexed property. Both take Row and LabelIndex first, and the setter adds the new
        /// text last.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(24)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_RowLabel([In()] short Row, [In()] short LabelIndex);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(24)]
        public virtual extern void set_RowLabel([In()] short Row, [In()] short LabelIndex, [In()] [MarshalAs(UnmanagedType.BStr)] string RowLabel);
    }
    
    /// <summary>
    /// Class DataObjectClass
    /// </summary>
    [ComImport()]
    [Guid("2334D2B2-713E-11CF-8AE5-00AA00C00905")]
    [ClassInterface(ClassInterfaceType.None)]
    public class DataObjectClass : IVBDataObject, DataObject {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        public virtual extern void Clear();
        
        /// <summary>
        /// The result is marshaled from a VARIANT, so its managed type depends on what the native
        /// object holds for sFormat, and the caller must cast it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetData([In()] short sFormat);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern bool GetFormat([In()] short sFormat);
        
        /// <summary>
        /// Both arguments are Optional VARIANTs, so either may be omitted. The managed objects that
        /// are passed are converted to variants whose type follows their runtime type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern void SetData([In(), Optional()] [MarshalAs(UnmanagedType.Struct)] object vValue, [In(), Optional()] [MarshalAs(UnmanagedType.Struct)] object vFormat);
    }
    
    /// <summary>
    /// Class DataObjectFilesClass
    /// </summary>
    [ComImport()]
    [Guid("2334D2B4-713E-11CF-8AE5-00AA00C00905")]
    [ClassInterface(ClassInterfaceType.None)]
    public class DataObjectFilesClass : IVBDataObjectFiles, DataObjectFiles, System.Collections.IEnumerable {
        
        /// <summary>
        /// The file name goes in as a BSTR and vIndex as an Optional VARIANT, so a call may leave
        /// vIndex out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern void Add([In(), MarshalAs(UnmanagedType.BStr)] string bstrFilename, [In(), Optional()] [MarshalAs(UnmanagedType.Struct)] object vIndex);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void Clear();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern void Remove([In()] [MarshalAs(UnmanagedType.Struct)] object vIndex);
        
        /// <summary>
        /// DispId -4 is the standard dispatch number for a new enumerator. The custom marshaler
        /// named in the attribute turns the native enumerator into an IEnumerator, which lets
        /// foreach walk the collection. The marshaler is located from the assembly-qualified name
        /// in the string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler" +
            ", CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f" +
            "11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// Class DataPointClass
    /// </summary>
    [ComImport()]
    [Guid("E9E0750F-BA0A-11D1-B137-0000F8753F5D")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public partial class DataPointClass : IVcDataPoint, DataPoint {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        public virtual extern void ResetCustom();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8)]
        public virtual extern void Select();
    }
    
    /// <summary>
    /// Class DataPointLabelClass
    /// </summary>
    [ComImport()]
    [Guid("E9E0750D-BA0A-11D1-B137-0000F8753F5D")]
    [ClassInterface(ClassInterfaceType.None)]
    [DefaultMember("_Text")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public partial class DataPointLabelClass : IVcDataPointLabel, DataPointLabel {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(13)]
        public virtual extern void ResetCustomLabel();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(14)]
        public virtual extern void Select();
    }
    
    /// <summary>
    /// Class DataPointsClass
    /// </summary>
    [ComImport()]
    [Guid("E9E07510-BA0A-11D1-B137-0000F8753F5D")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public partial class DataPointsClass : IVcDataPoints, DataPoints, System.Collections.IEnumerable {
        
        /// <summary>
        /// Uses the same enumerator marshaling as DataObjectFilesClass.GetEnumerator, but is
        /// flagged FRestricted in the type library rather than FHidden.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler" +
            ", CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f" +
            "11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Takes a short index and marshals the returned interface pointer as a DataPoint
        /// reference. FHidden keeps it out of type-library browsers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DataPoint get__Item([In()] short Index);
    }
    
    
    /// <summary>
    /// Interface IVBDataObject
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [Guid("2334D2B1-713E-11CF-8AE5-00AA00C00905")]
    public interface IVBDataObject {
        
        /// <summary>
        /// IVBDataObject repeats DataObjectClass's four members with identical DispIds. The dual
        /// interface type lets them be called either through the vtable or by dispatch number.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        void Clear();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetData([In()] short sFormat);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        bool GetFormat([In()] short sFormat);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        void SetData([In(), Optional()] [MarshalAs(UnmanagedType.Struct)] object vValue, [In(), Optional()] [MarshalAs(UnmanagedType.Struct)] object vFormat);
    }
    
    /// <summary>
    /// Interface IVBDataObjectFiles
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [Guid("2334D2B3-713E-11CF-8AE5-00AA00C00905")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface IVBDataObjectFiles : System.Collections.IEnumerable {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        void Add([In(), MarshalAs(UnmanagedType.BStr)] string bstrFilename, [In(), Optional()] [MarshalAs(UnmanagedType.Struct)] object vIndex);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        void Clear();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        void Remove([In()] [MarshalAs(UnmanagedType.Struct)] object vIndex);
        
        /// <summary>
        /// Declared with new because it hides IEnumerable.GetEnumerator. This lets the DispId and
        /// the custom marshaler apply to the COM call while foreach still sees an IEnumerable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler" +
            ", CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f" +
            "11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// Interface IVcColor
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [Guid("E9E074CF-BA0A-11D1-B137-0000F8753F5D")]
    public interface IVcColor {
        
        /// <summary>
        /// Red, Green and Blue are separate short arguments set in one call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        void Set([In()] short Red, [In()] short Green, [In()] short Blue);
    }
    
    /// <summary>
    /// Interface IVcCoor
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [Guid("E9E074C9-BA0A-11D1-B137-0000F8753F5D")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface IVcCoor {
        
        /// <summary>
        /// Matches CoorClass.Set, with the same DispId 3 and the same two float parameters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        void Set([In()] float X, [In()] float Y);
    }
}
