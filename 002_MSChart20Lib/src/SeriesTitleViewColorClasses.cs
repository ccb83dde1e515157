/*
 * Declares COM-imported classes whose extern methods the runtime forwards to the chart component,
 * and each DispId names the dispatch member invoked. The series, title, 3D view and color classes
 * each expose one or two actions. The series collection adds a count, indexed access and
 * enumeration.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.Reflection;
using System.Collections;

namespace MSChart20Lib
{
	[ComImport, Guid("E9E07512-BA0A-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
	public partial class SeriesClass: IVcSeries, Series
	{
		[MethodImpl(MethodImplOptions.InternalCall), DispId(16)]
		public virtual extern void Select();

		/// <summary>
		/// This indexed property getter maps a VtChChartType to a VtChSeriesType. Use it instead of
		/// a cast, because the two enums number their types differently.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(18), SpecialName]
		public virtual extern VtChSeriesType get_TypeByChartType(
			[In] VtChChartType chartType);

	}
	[ComImport, Guid("E9E07514-BA0A-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
	public partial class SeriesCollectionClass: IVcSeriesCollection, SeriesCollection, IEnumerable
	{

		/// <summary>
		/// DispId -4 is the standard new-enum member. The custom marshaler wraps the returned COM
		/// enumerator as an IEnumerator, which is what makes foreach work.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();

		[MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
		public virtual extern int Count();

		/// <summary>
		/// The index is a 16-bit short, so no value above 32767 can be passed.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(2), TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Series get__Item([In] short Index);

	}
	[ComImport, Guid("E9E074E5-BA0A-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), DefaultMember("_Text")]
	public partial class TitleClass: IVcTitle, Title
	{
		/// <summary>
		/// With PreserveSig, a failing status from Select is not thrown as an exception, and
		/// because the return type is void it is dropped.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
		public virtual extern void Select();
	}
	[ComImport, Guid("E9E074F3-BA0A-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
	public class View3dClass: IVcView3d, View3d
	{
		[MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
		public virtual extern void Set([In] float Rotation, [In] float Elevation);
	}

	[ComImport, Guid("E9E074D0-BA0A-11D1-B137-0000F8753F5D"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
	public class VtColorClass: IVcColor, VtColor
	{
		[MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
		public virtual extern void Set(
			[In] short Red,
			[In] short Green,
			[In] short Blue);
	}

}
