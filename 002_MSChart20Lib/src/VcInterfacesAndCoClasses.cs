#pragma warning disable CS1591

namespace MSChart20Lib
{
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Every parameter is a short, so indices and counts are limited to 16 bits: an unchecked cast
    /// of 40000 to short becomes -25536 before the call is made. This interface is not declared
    /// dispatch-only, so early-bound calls use slots taken from declaration order, and inserting or
    /// reordering members here would shift every later slot.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("E9E074EA-BA0A-11D1-B137-0000F8753F5D")]
    [TypeLibTypeAttribute(((short)(4304)))]
    public interface IVcDataGrid
    {
        
        /// <summary>
        /// Column with Count gives a start position and a number of columns; the same pairing runs
        /// through the insert, delete and random-fill methods below.
        /// </summary>
        [DispIdAttribute(5)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteColumns([InAttribute()] short Column, [InAttribute()] short Count);
        
        [DispIdAttribute(6)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void InsertColumns([InAttribute()] short Column, [InAttribute()] short Count);
        
        [DispIdAttribute(7)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteColumnLabels([InAttribute()] short LabelIndex, [InAttribute()] short Count);
        
        [DispIdAttribute(8)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void InsertColumnLabels([InAttribute()] short LabelIndex, [InAttribute()] short Count);
        
        [DispIdAttribute(9)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteRows([InAttribute()] short Row, [InAttribute()] short Count);
        
        [DispIdAttribute(10)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void InsertRows([InAttribute()] short Row, [InAttribute()] short Count);
        
        [DispIdAttribute(11)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteRowLabels([InAttribute()] short LabelIndex, [InAttribute()] short Count);
        
        [DispIdAttribute(12)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void InsertRowLabels([InAttribute()] short LabelIndex, [InAttribute()] short Count);
        
        [DispIdAttribute(13)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RandomDataFill();
        
        /// <summary>
        /// All four counts are passed in one call, so rows, columns and both label dimensions are
        /// set together rather than through separate calls.
        /// </summary>
        [DispIdAttribute(14)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetSize([InAttribute()] short RowLabelCount, [InAttribute()] short ColumnLabelCount, [InAttribute()] short DataRowCount, [InAttribute()] short DataColumnCount);
        
        [DispIdAttribute(15)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void InitializeLabels();
        
        [DispIdAttribute(16)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RandomFillColumns([InAttribute()] short Column, [InAttribute()] short Count);
        
        [DispIdAttribute(17)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RandomFillRows([InAttribute()] short Row, [InAttribute()] short Count);
        
        /// <summary>
        /// Takes four shorts for a block's edges and two for the offsets; all six are passed by
        /// value.
        /// </summary>
        [DispIdAttribute(18)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MoveData([InAttribute()] short Top, [InAttribute()] short Left, [InAttribute()] short Bottom, [InAttribute()] short Right, [InAttribute()] short OverOffset, [InAttribute()] short DownOffset);
        
        /// <summary>
        /// Both results come back through out parameters that the COM side writes, a double for the
        /// value and a short flag. Because the shapes match SetData, a point read here can be
        /// written back by passing the same value and flag.
        /// </summary>
        [DispIdAttribute(19)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetData([InAttribute()] short Row, [InAttribute()] short Column, out double DataPoint, out short nullFlag);
        
        /// <summary>
        /// The flag travels with the value, so every write states both the number and the flag
        /// rather than the number alone.
        /// </summary>
        [DispIdAttribute(20)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetData([InAttribute()] short Row, [InAttribute()] short Column, [InAttribute()] double DataPoint, [InAttribute()] short nullFlag);

        /// <summary>
        /// The get_ prefix and SpecialName mirror a type-library property getter, but C# sees an
        /// ordinary method that must be called by this name. The returned BSTR is converted to a
        /// managed string and freed by the marshaler.
        /// </summary>
        [DispIdAttribute(22)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialNameAttribute()]
        string get_CompositeColumnLabel([InAttribute()] short Column);
        
        [DispIdAttribute(23)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialNameAttribute()]
        string get_CompositeRowLabel([InAttribute()] short Row);
        
        /// <summary>
        /// This getter and set_RowLabel below share dispatch id 24, forming one parameterized
        /// property whose read and write the dispatcher tells apart by invoke kind. Row and
        /// LabelIndex together pick the label.
        /// </summary>
        [DispIdAttribute(24)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialNameAttribute()]
        string get_RowLabel([InAttribute()] short Row, [InAttribute()] short LabelIndex);
        
        /// <summary>
        /// The new text comes after the two index arguments, mirroring a property put, and the
        /// string is marshaled as a BSTR for the duration of the call.
        /// </summary>
        [DispIdAttribute(24)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialNameAttribute()]
        void set_RowLabel([InAttribute()] short Row, [InAttribute()] short LabelIndex, [InAttribute()] [MarshalAs(UnmanagedType.BStr)] string RowLabel);
    }

    /// <summary>
    /// Both members take no arguments, and unlike the PreserveSig Select methods below, a failing
    /// HRESULT from either one surfaces as an exception.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("E9E0750E-BA0A-11D1-B137-0000F8753F5D")]
    [TypeLibTypeAttribute(((short)(4304)))]
    public interface IVcDataPoint
    {
        [DispIdAttribute(7)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ResetCustom();
        
        [DispIdAttribute(8)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Select();
    }

    /// <summary>
    /// DefaultMember names _Text, so Type.GetDefaultMembers and late-bound default-member access on
    /// this interface look for a member called _Text.
    /// </summary>
    [ComImportAttribute()]
    [DefaultMemberAttribute("_Text")]
    [GuidAttribute("E9E0750C-BA0A-11D1-B137-0000F8753F5D")]
    [TypeLibTypeAttribute(((short)(4304)))]
    public interface IVcDataPointLabel
    {
        [DispIdAttribute(13)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ResetCustomLabel();
        
        [DispIdAttribute(14)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Select();
    }

    [ComImportAttribute()]
    [GuidAttribute("E9E0752A-BA0A-11D1-B137-0000F8753F5D")]
    [TypeLibTypeAttribute(((short)(4304)))]
    public interface IVcDataPoints : System.Collections.IEnumerable
    {
        /// <summary>
        /// Dispatch id -4 is the standard COM enumerator id. The custom marshaler wraps the
        /// returned IEnumVARIANT as an IEnumerator, and new hides the inherited
        /// IEnumerable.GetEnumerator so that foreach over this interface goes through the marshaled
        /// version.
        /// </summary>
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(((short)(1)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Named get__Item with a double underscore, so it is distinct from a get_Item accessor.
        /// The returned interface pointer is wrapped as a DataPoint object by the runtime.
        /// </summary>
        [DispIdAttribute(2)]
        [TypeLibFuncAttribute(((short)(64)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialNameAttribute()]
        DataPoint get__Item([InAttribute()] short Index);
    }

    [ComImportAttribute()]
    [DefaultMemberAttribute("_Text")]
    [GuidAttribute("E9E074E6-BA0A-11D1-B137-0000F8753F5D")]
    [TypeLibTypeAttribute(((short)(4304)))]
    public interface IVcFootnote
    {
        /// <summary>
        /// With PreserveSig on a void method, the HRESULT is not turned into an exception, so a
        /// failure reported by the control passes back to the caller without notice.
        /// </summary>
        [DispIdAttribute(7)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Select();
    }

    [ComImportAttribute()]
    [GuidAttribute("E9E074CB-BA0A-11D1-B137-0000F8753F5D")]
    [TypeLibTypeAttribute(((short)(4304)))]
    public interface IVcLCoor
    {
        /// <summary>
        /// Both coordinates are set in one call as 32-bit ints, unlike the short indices used by
        /// the grid.
        /// </summary>
        [DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Set([InAttribute()] int X, [InAttribute()] int Y);
    }

    [ComImportAttribute()]
    [GuidAttribute("E9E0750A-BA0A-11D1-B137-0000F8753F5D")]
    [TypeLibTypeAttribute(((short)(4304)))]
    public interface IVcLabels : System.Collections.IEnumerable
    {
        /// <summary>
        /// Same enumerator pattern as the data points collection: id -4 plus the IEnumVARIANT
        /// marshaler, so foreach works over the labels.
        /// </summary>
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(((short)(1)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Dispatch id 0 is the standard default-value id, so late-bound callers can reach this
        /// accessor without naming it.
        /// </summary>
        [DispIdAttribute(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialNameAttribute()]
        Label get_Item([InAttribute()] short LabelIndex);
    }

    [ComImportAttribute()]
    [GuidAttribute("E9E074E8-BA0A-11D1-B137-0000F8753F5D")]
    [TypeLibTypeAttribute(((short)(4304)))]
    public interface IVcLegend
    {
        /// <summary>
        /// PreserveSig again means a failing HRESULT from Select is dropped instead of thrown.
        /// </summary>
        [DispIdAttribute(5)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Select();
    }

    [ComImportAttribute()]
    [DefaultMemberAttribute("_Intensity")]
    [GuidAttribute("E9E074EC-BA0A-11D1-B137-0000F8753F5D")]
    [TypeLibTypeAttribute(((short)(4304)))]
    public interface IVcLightSource
    {
        /// <summary>
        /// X, Y, Z and Intensity are set together in a single call, in the same order that the Add
        /// method of the light-source collection uses.
        /// </summary>
        [DispIdAttribute(5)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Set([InAttribute()] float X, [InAttribute()] float Y, [InAttribute()] float Z, [InAttribute()] float Intensity);
    }

    [ComImportAttribute()]
    [GuidAttribute("E9E074EE-BA0A-11D1-B137-0000F8753F5D")]
    [TypeLibTypeAttribute(((short)(4304)))]
    public interface IVcLightSources : System.Collections.IEnumerable
    {
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(((short)(1)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Takes the same four floats as LightSource.Set and returns the added source wrapped as a
        /// LightSource, so the caller can adjust it further without fetching it again by index.
        /// </summary>
        [DispIdAttribute(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        LightSource Add([InAttribute()] float X, [InAttribute()] float Y, [InAttribute()] float Z, [InAttribute()] float Intensity);
        
        /// <summary>
        /// Removes by a 16-bit index; how that index maps to an entry is decided by the control.
        /// </summary>
        [DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Remove([InAttribute()] short Index);
        
        /// <summary>
        /// Index lookup uses the same get__Item naming as the other collections and returns a
        /// LightSource wrapper.
        /// </summary>
        [DispIdAttribute(4)]
        [TypeLibFuncAttribute(((short)(64)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialNameAttribute()]
        LightSource get__Item([InAttribute()] short Index);
    }

    [ComImportAttribute()]
    [GuidAttribute("E9E07511-BA0A-11D1-B137-0000F8753F5D")]
    [TypeLibTypeAttribute(((short)(4304)))]
    public interface IVcSeries
    {
        /// <summary>
        /// Raises an exception on a failing HRESULT, because this Select is not marked PreserveSig.
        /// </summary>
        [DispIdAttribute(16)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Select();
        
        /// <summary>
        /// A parameterized getter: it takes a chart-type enum and returns a series-type enum, with
        /// both crossing as their underlying integer values.
        /// </summary>
        [DispIdAttribute(18)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialNameAttribute()]
        VtChSeriesType get_TypeByChartType([InAttribute()] VtChChartType chartType);
    }

    [ComImportAttribute()]
    [GuidAttribute("E9E07513-BA0A-11D1-B137-0000F8753F5D")]
    [TypeLibTypeAttribute(((short)(4304)))]
    public interface IVcSeriesCollection : System.Collections.IEnumerable
    {
        /// <summary>
        /// Same marshaled enumerator, so foreach yields the items of the series collection.
        /// </summary>
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(((short)(1)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Count is a method here, not a property, so callers must write Count(); it returns a
        /// 32-bit int while get__Item takes a short index.
        /// </summary>
        [DispIdAttribute(1)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int Count();
        
        /// <summary>
        /// Returns the series at a short index as a Series wrapper, following the same get__Item
        /// pattern as the other collections.
        /// </summary>
        [DispIdAttribute(2)]
        [TypeLibFuncAttribute(((short)(64)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialNameAttribute()]
        Series get__Item([InAttribute()] short Index);
    }

    [ComImportAttribute()]
    [DefaultMemberAttribute("_Text")]
    [GuidAttribute("E9E074E4-BA0A-11D1-B137-0000F8753F5D")]
    [TypeLibTypeAttribute(((short)(4304)))]
    public interface IVcTitle
    {
        /// <summary>
        /// PreserveSig on this void Select means a failure reported by the control does not raise
        /// an exception.
        /// </summary>
        [DispIdAttribute(7)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Select();
    }

    [ComImportAttribute()]
    [GuidAttribute("E9E074F2-BA0A-11D1-B137-0000F8753F5D")]
    [TypeLibTypeAttribute(((short)(4304)))]
    public interface IVcView3d
    {
        /// <summary>
        /// Rotation and Elevation are passed together as floats in one call.
        /// </summary>
        [DispIdAttribute(4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Set([InAttribute()] float Rotation, [InAttribute()] float Elevation);
    }

    [ComImportAttribute()]
    [GuidAttribute("E9E074FA-BA0A-11D1-B137-0000F8753F5D")]
    [TypeLibTypeAttribute(((short)(4304)))]
    public interface IVcWeighting
    {
        /// <summary>
        /// Both settings are enums passed in one call, so a basis and a style are always set as a
        /// pair.
        /// </summary>
        [DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Set([InAttribute()] VtChPieWeightBasis Basis, [InAttribute()] VtChPieWeightStyle Style);
    }

    /// <summary>
    /// ClassInterfaceType.None means the runtime generates no class interface, so COM clients see
    /// only the interfaces listed. The extern Set has no managed body and forwards to the COM
    /// object.
    /// </summary>
    [TypeLibTypeAttribute(((short)(2)))]
    [GuidAttribute("E9E074CC-BA0A-11D1-B137-0000F8753F5D")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComImportAttribute()]
    public class LCoorClass : IVcLCoor, LCoor
    {
        /// <summary>
        /// Signature and dispatch id match IVcLCoor.Set, so calling it on the class or through the
        /// interface reaches the same COM method.
        /// </summary>
        [DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Set([InAttribute()] int X, [InAttribute()] int Y);
    }

    [TypeLibTypeAttribute(((short)(2)))]
    [GuidAttribute("E9E0750B-BA0A-11D1-B137-0000F8753F5D")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComImportAttribute()]
    public partial class LabelsClass : IVcLabels, Labels, System.Collections.IEnumerable
    {
        /// <summary>
        /// Because the class lists IEnumerable directly, foreach on a LabelsClass instance binds to
        /// this marshaled enumerator.
        /// </summary>
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(((short)(1)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Carries the same dispatch id 0 and the same marshaling as IVcLabels.get_Item, so
        /// indexing through the class matches indexing through the interface.
        /// </summary>
        [DispIdAttribute(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialNameAttribute()]
        public virtual extern Label get_Item([InAttribute()] short LabelIndex);
    }

    [TypeLibTypeAttribute(((short)(2)))]
    [GuidAttribute("E9E074E9-BA0A-11D1-B137-0000F8753F5D")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComImportAttribute()]
    public partial class LegendClass : IVcLegend, Legend
    {
        /// <summary>
        /// PreserveSig matches IVcLegend.Select, so a call through the class and a call through the
        /// interface both ignore a failing HRESULT.
        /// </summary>
        [DispIdAttribute(5)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Select();
    }

    /// <summary>
    /// The default member here is _Intensity rather than _Text, so default-member lookups on this
    /// class look for _Intensity.
    /// </summary>
    [DefaultMemberAttribute("_Intensity")]
    [TypeLibTypeAttribute(((short)(2)))]
    [GuidAttribute("E9E074ED-BA0A-11D1-B137-0000F8753F5D")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComImportAttribute()]
    public class LightSourceClass : IVcLightSource, LightSource
    {
        /// <summary>
        /// Same four floats and dispatch id as IVcLightSource.Set.
        /// </summary>
        [DispIdAttribute(5)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Set([InAttribute()] float X, [InAttribute()] float Y, [InAttribute()] float Z, [InAttribute()] float Intensity);
    }

    [TypeLibTypeAttribute(((short)(2)))]
    [GuidAttribute("E9E074EF-BA0A-11D1-B137-0000F8753F5D")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComImportAttribute()]
    public class LightSourcesClass : IVcLightSources, LightSources, System.Collections.IEnumerable
    {
        /// <summary>
        /// The same enumerator marshaling as the interface, so foreach on the class and on the
        /// interface behave alike.
        /// </summary>
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(((short)(1)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Returns a new LightSource wrapper for the entry the control creates from the four
        /// floats.
        /// </summary>
        [DispIdAttribute(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern LightSource Add([InAttribute()] float X, [InAttribute()] float Y, [InAttribute()] float Z, [InAttribute()] float Intensity);
        
        /// <summary>
        /// Dispatch id 3 matches IVcLightSources.Remove, so removal through the class and through
        /// the interface reach the same method.
        /// </summary>
        [DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Remove([InAttribute()] short Index);
        
        /// <summary>
        /// Same get__Item naming and dispatch id 4 as the interface's index accessor.
        /// </summary>
        [DispIdAttribute(4)]
        [TypeLibFuncAttribute(((short)(64)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialNameAttribute()]
        public virtual extern LightSource get__Item([InAttribute()] short Index);
    }

    [DefaultMemberAttribute("ChartData")]
    [TypeLibTypeAttribute(((short)(38)))]
    [GuidAttribute("3A2B370C-BA0A-11D1-B137-0000F8753F5D")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComImportAttribute()]
    [ComSourceInterfacesAttribute("MSChart20Lib._DMSChartEvents\0\0")]
    public partial class MSChartClass : _DMSChart, MSChart, _DMSChartEvents_Event
    {
        /// <summary>
        /// Dispatch id -552 is the standard COM about-box id.
        /// </summary>
        [DispIdAttribute(-552)]
        [TypeLibFuncAttribute(((short)(64)))]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AboutBox();
        
        /// <summary>
        /// Dispatch id -550 is the standard COM refresh id.
        /// </summary>
        [DispIdAttribute(-550)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Refresh();
        
        [DispIdAttribute(49)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void EditPaste();
        
        /// <summary>
        /// Like EditPaste above, it takes no arguments and returns nothing, so its outcome is
        /// visible only as the control's own state or as an exception on failure.
        /// </summary>
        [DispIdAttribute(50)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void EditCopy();
        
        [DispIdAttribute(52)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Layout();
        
        [DispIdAttribute(53)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ToDefaults();
        
        /// <summary>
        /// Takes the same five shorts that GetSelectedPart and TwipsToChartPart return through out
        /// parameters, so their results can be passed straight back in to select a part.
        /// </summary>
        [DispIdAttribute(56)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SelectPart([InAttribute()] short part, [InAttribute()] short index1, [InAttribute()] short index2, [InAttribute()] short index3, [InAttribute()] short index4);
        
        /// <summary>
        /// All five values are out parameters that the control writes on return; they can be fed
        /// unchanged to SelectPart.
        /// </summary>
        [DispIdAttribute(57)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetSelectedPart(out short part, out short index1, out short index2, out short index3, out short index4);

        /// <summary>
        /// Takes a point as two 32-bit ints and returns the same five-short part description used
        /// by SelectPart and GetSelectedPart.
        /// </summary>
        [DispIdAttribute(59)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void TwipsToChartPart([InAttribute()] int xVal, [InAttribute()] int yVal, out short part, out short index1, out short index2, out short index3, out short index4);
        
        /// <summary>
        /// Takes no arguments and, like the other members of this class, is routed to the COM
        /// object with no managed body.
        /// </summary>
        [DispIdAttribute(1552)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void OLEDrag();
    }

}
#pragma warning restore CS1591
