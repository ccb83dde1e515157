/*
 * Declares the managed view of a COM charting type library: enums whose integer values cross the
 * COM boundary unchanged, a creatable Weighting coclass reached through its interface, the chart
 * control's command interface, and its event interface plus two handler delegates. No logic runs
 * in managed code here; calls on these types are forwarded by the runtime's COM interop to the
 * component registered under the Guid attributes. Callers hold interface references and call
 * methods such as SelectPart or Refresh on the control, and receive notifications through methods
 * matching _DMSChartEvents.
 */
namespace MSChart20Lib {
    
    
    /// <summary>
    /// The Guid ties this enum to its type library entry. Member values are the integers COM
    /// passes, so renumbering a member would change what the component receives. Zero is
    /// VtSortTypeNone, so a default-initialized variable of this type already holds it.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("E76E7297-BD49-11D1-B137-0000F8753F5D")]
    public enum VtSortType {
        
        VtSortTypeNone = 0,
        
        VtSortTypeAscending = 1,
        
        VtSortTypeDescending = 2,
    }
    
    /// <summary>
    /// TypeLibType 16 is the hidden flag of TypeLibTypeFlags, so type library browsers keep this
    /// enum out of view. It changes neither the values nor how they marshal.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    [System.Runtime.InteropServices.GuidAttribute("B8CC5BA8-BD29-11D1-B137-0000F8753F5D")]
    public enum VtSmoothingType {
        
        /// <summary>
        /// Each enum in this namespace has a member equal to zero, and a new field or array element
        /// of the enum starts as that member, here VtSmoothingTypeNone.
        /// </summary>
        VtSmoothingTypeNone = 0,
        
        VtSmoothingTypeQuadraticBSpline = 1,
        
        VtSmoothingTypeCubicBSpline = 2,
    }
    
    /// <summary>
    /// The five values run consecutively from 0 to 4. C# still lets any integer be cast to this
    /// type, and nothing in this declaration stops an out-of-range value from being passed through
    /// to the component.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("B8CC5BA7-BD29-11D1-B137-0000F8753F5D")]
    public enum VtProjectionType {
        
        VtProjectionTypePerspective = 0,
        
        VtProjectionTypeOblique = 1,
        
        VtProjectionTypeOrthogonal = 2,
        
        VtProjectionTypeFrontal = 3,
        
        VtProjectionTypeOverhead = 4,
    }
    
    /// <summary>
    /// Portrait is 0 and Landscape is 1. The type is hidden from browsers like VtSmoothingType, but
    /// callers can still use it.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    [System.Runtime.InteropServices.GuidAttribute("E76E729A-BD49-11D1-B137-0000F8753F5D")]
    public enum VtPrintOrientation {
        
        VtPrintOrientationPortrait = 0,
        
        VtPrintOrientationLandscape = 1,
    }
    
    /// <summary>
    /// Actual is 0, so an unset value of this type means Actual rather than Fitted or Stretched.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    [System.Runtime.InteropServices.GuidAttribute("E76E7299-BD49-11D1-B137-0000F8753F5D")]
    public enum VtPrintScaleType {
        
        VtPrintScaleTypeActual = 0,
        
        VtPrintScaleTypeFitted = 1,
        
        VtPrintScaleTypeStretched = 2,
    }
    
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    [System.Runtime.InteropServices.GuidAttribute("B8CC5BA1-BD29-11D1-B137-0000F8753F5D")]
    public enum VtPictureType {
        
        /// <summary>
        /// VtPictureTypeNull holds 0, so an uninitialized value means the Null member rather than
        /// one of the four picture kinds numbered 1 through 4.
        /// </summary>
        VtPictureTypeNull = 0,
        
        VtPictureTypeBitmap = 1,
        
        VtPictureTypeVector = 2,
        
        VtPictureTypeBMP = 3,
        
        VtPictureTypeWMF = 4,
    }
    
    /// <summary>
    /// Unlike the enums marked with TypeLibType 16, this one carries no hidden flag, so it stays
    /// visible in type library browsers.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("B8CC5BAA-BD29-11D1-B137-0000F8753F5D")]
    public enum VtTextOutputType {
        
        VtTextOutputTypeHardware = 0,
        
        VtTextOutputTypePolygon = 1,
    }
    
    /// <summary>
    /// Virtual is 0 and Device is 1. Code that reads the value as a number must compare against
    /// these exact integers.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("B8CC5BAB-BD29-11D1-B137-0000F8753F5D")]
    public enum VtTextLengthType {
        
        VtTextLengthTypeVirtual = 0,
        
        VtTextLengthTypeDevice = 1,
    }
    
    /// <summary>
    /// The numeric order is Top 0, Bottom 1, Center 2, which is not top-to-bottom order. Compare
    /// against the named members instead of treating larger values as lower positions.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("E76E7295-BD49-11D1-B137-0000F8753F5D")]
    public enum VtVerticalAlignment {
        
        VtVerticalAlignmentTop = 0,
        
        VtVerticalAlignmentBottom = 1,
        
        VtVerticalAlignmentCenter = 2,
    }
    
    [System.Runtime.InteropServices.GuidAttribute("B8CC5B9C-BD29-11D1-B137-0000F8753F5D")]
    public enum VtShadowStyle {
        
        /// <summary>
        /// Null is the zero member, so a default-initialized shadow style means Null rather than
        /// Drop.
        /// </summary>
        VtShadowStyleNull = 0,
        
        VtShadowStyleDrop = 1,
    }
    
    /// <summary>
    /// CoClassAttribute lets C# code write new Weighting() even though Weighting is an interface.
    /// The language turns that expression into creation of a WeightingClass, typed as Weighting.
    /// The interface adds no members of its own, so all its operations come from IVcWeighting.
    /// </summary>
    [System.Runtime.InteropServices.CoClassAttribute(typeof(WeightingClass))]
    [System.Runtime.InteropServices.GuidAttribute("D9F7923B-BF5F-11D1-B137-0000F8753F5D")]
    public interface Weighting : IVcWeighting {
    }
    
    /// <summary>
    /// ComImport means that constructing this class creates the COM object registered under this
    /// Guid instead of running managed code. TypeLibType 2 is the creatable flag. ClassInterface 0
    /// is ClassInterfaceType.None, so no class interface is generated and callers reach the object
    /// only through the interfaces it lists.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    [System.Runtime.InteropServices.GuidAttribute("E9E074FB-BA0A-11D1-B137-0000F8753F5D")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class WeightingClass : IVcWeighting, Weighting {
        
        /// <summary>
        /// The extern method has no managed body because of InternalCall, and the runtime forwards
        /// Set to the COM object. DispId 3 is the identifier used when the call goes through
        /// IDispatch. Both arguments go by value and carry In, so nothing is copied back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual extern void Set([System.Runtime.InteropServices.In] VtChPieWeightBasis Basis, [System.Runtime.InteropServices.In] VtChPieWeightStyle Style);
    }
    
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4304)))]
    [System.Runtime.InteropServices.GuidAttribute("3A2B370A-BA0A-11D1-B137-0000F8753F5D")]
    [System.Reflection.DefaultMemberAttribute("ChartData")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public partial interface _DMSChart {
        
        /// <summary>
        /// Members of _DMSChart are bound by DispId. Negative IDs, such as -552 here and -550
        /// below, are the reserved stock identifiers of OLE Automation, while positive ones belong
        /// to the control itself. TypeLibFunc 64 hides AboutBox from browsers without blocking
        /// calls to it. The interface's DefaultMember is ChartData, the member that late-bound
        /// callers reach when they name none.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void AboutBox();
        
        /// <summary>
        /// These methods carry no PreserveSig, so a failing HRESULT from the component surfaces as
        /// a COMException instead of being returned.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-550)]
        void Refresh();
        
        /// <summary>
        /// EditPaste and EditCopy take no arguments. Any data they move is handled inside the
        /// component, not through managed parameters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(49)]
        void EditPaste();
        
        [System.Runtime.InteropServices.DispIdAttribute(50)]
        void EditCopy();
        
        /// <summary>
        /// Layout and ToDefaults also take no arguments, so their whole effect is on the
        /// component's own state.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(52)]
        void Layout();
        
        [System.Runtime.InteropServices.DispIdAttribute(53)]
        void ToDefaults();
        
        /// <summary>
        /// The part code and the four indices are plain shorts, not an enum, so the caller must
        /// supply values the component understands. This five-value shape is the same one
        /// GetSelectedPart and TwipsToChartPart return through out parameters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(56)]
        void SelectPart([System.Runtime.InteropServices.In] short part, [System.Runtime.InteropServices.In] short index1, [System.Runtime.InteropServices.In] short index2, [System.Runtime.InteropServices.In] short index3, [System.Runtime.InteropServices.In] short index4);
        
        /// <summary>
        /// All five values come back through out parameters, so each needs a variable at the call
        /// site. Their order matches SelectPart, so a selection read here can be passed straight
        /// back to it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(57)]
        void GetSelectedPart(out short part, out short index1, out short index2, out short index3, out short index4);
        
        /// <summary>
        /// The method takes two coordinates as ints and returns the same five shorts as
        /// GetSelectedPart through out parameters. It ends with an exception, not a return value,
        /// if the component reports failure.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(59)]
        void TwipsToChartPart([System.Runtime.InteropServices.In] int xVal, [System.Runtime.InteropServices.In] int yVal, out short part, out short index1, out short index2, out short index3, out short index4);
        
        /// <summary>
        /// DispId 1552 also appears on OLESetData in _DMSChartEvents. Dispatch identifiers are
        /// scoped to their interface, so the two do not collide.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1552)]
        void OLEDrag();
    }
    
    /// <summary>
    /// TypeLibType 4112 combines the dispatchable and hidden flags. InterfaceType 2 declares a pure
    /// IDispatch interface, so these methods are invoked by DispId through Invoke rather than
    /// through a vtable. As a result, their declaration order here does not affect binding, but
    /// each DispId must stay as written.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4112)))]
    [System.Runtime.InteropServices.GuidAttribute("3A2B370B-BA0A-11D1-B137-0000F8753F5D")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface _DMSChartEvents {
        
        /// <summary>
        /// PreserveSig on every method of this interface means no HRESULT is checked or turned into
        /// an exception, and the void return leaves nothing else to report. Data and AllowedEffects
        /// are plain ref parameters, so a handler may change them and the new values go back to the
        /// component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1550)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void OLEStartDrag([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref DataObject Data, ref int AllowedEffects);
        
        [System.Runtime.InteropServices.DispIdAttribute(1551)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void OLEGiveFeedback(ref int Effect, ref bool DefaultCursors);
        
        /// <summary>
        /// DataFormat arrives by ref, as Data does, so a handler can read DataFormat and write back
        /// through both parameters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1552)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void OLESetData([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref DataObject Data, ref short DataFormat);
        
        [System.Runtime.InteropServices.DispIdAttribute(1553)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void OLECompleteDrag(ref int Effect);
        
        /// <summary>
        /// Effect is by ref and can be changed by the handler. Here the coordinates are floats
        /// passed by ref, unlike the int, by-value positions of the mouse events at the end of this
        /// interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1554)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void OLEDragOver([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref DataObject Data, ref int Effect, ref short Button, ref short Shift, ref float X, ref float Y, ref short State);
        
        [System.Runtime.InteropServices.DispIdAttribute(1555)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void OLEDragDrop([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref DataObject Data, ref int Effect, ref short Button, ref short Shift, ref float X, ref float Y);
        
        /// <summary>
        /// Each Selected and Activated event passes MouseFlags as an In ref and declares Cancel as
        /// out. A managed handler must therefore assign Cancel before returning, and the value it
        /// writes goes back to the caller. In on the other refs marks them to the marshaler as
        /// inputs only.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void ChartSelected([System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void TitleSelected([System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void FootnoteSelected([System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void LegendSelected([System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void PlotSelected([System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        /// <summary>
        /// The axis events put axisID and AxisIndex ahead of MouseFlags. Dispatch arguments bind by
        /// position, so the parameter order must match the component's signature exactly.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void AxisSelected([System.Runtime.InteropServices.In] ref short axisID, [System.Runtime.InteropServices.In] ref short AxisIndex, [System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        /// <summary>
        /// The label variants add labelSetIndex and LabelIndex before MouseFlags, which gives six
        /// parameters, Cancel included.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void AxisLabelSelected([System.Runtime.InteropServices.In] ref short axisID, [System.Runtime.InteropServices.In] ref short AxisIndex, [System.Runtime.InteropServices.In] ref short labelSetIndex, [System.Runtime.InteropServices.In] ref short LabelIndex, [System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void AxisTitleSelected([System.Runtime.InteropServices.In] ref short axisID, [System.Runtime.InteropServices.In] ref short AxisIndex, [System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        /// <summary>
        /// Series and DataPoint identify a point as two shorts. The same pair recurs in
        /// PointLabelSelected, in both Activated counterparts and in the point Updated events.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void PointSelected([System.Runtime.InteropServices.In] ref short Series, [System.Runtime.InteropServices.In] ref short DataPoint, [System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void PointLabelSelected([System.Runtime.InteropServices.In] ref short Series, [System.Runtime.InteropServices.In] ref short DataPoint, [System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void SeriesSelected([System.Runtime.InteropServices.In] ref short Series, [System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        /// <summary>
        /// The Activated events use DispIds 13 through 23 with the same parameter lists as the
        /// Selected events at 1 through 11, so one handler routine per part kind can serve both.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void ChartActivated([System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void TitleActivated([System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void FootnoteActivated([System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void LegendActivated([System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void PlotActivated([System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void AxisActivated([System.Runtime.InteropServices.In] ref short axisID, [System.Runtime.InteropServices.In] ref short AxisIndex, [System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void AxisLabelActivated([System.Runtime.InteropServices.In] ref short axisID, [System.Runtime.InteropServices.In] ref short AxisIndex, [System.Runtime.InteropServices.In] ref short labelSetIndex, [System.Runtime.InteropServices.In] ref short LabelIndex, [System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void AxisTitleActivated([System.Runtime.InteropServices.In] ref short axisID, [System.Runtime.InteropServices.In] ref short AxisIndex, [System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void PointActivated([System.Runtime.InteropServices.In] ref short Series, [System.Runtime.InteropServices.In] ref short DataPoint, [System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void PointLabelActivated([System.Runtime.InteropServices.In] ref short Series, [System.Runtime.InteropServices.In] ref short DataPoint, [System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void SeriesActivated([System.Runtime.InteropServices.In] ref short Series, [System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
        
        /// <summary>
        /// The Updated events replace MouseFlags and Cancel with a single updateFlags input. A
        /// handler receives the notice but has no out parameter to refuse it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void AxisUpdated([System.Runtime.InteropServices.In] ref short axisID, [System.Runtime.InteropServices.In] ref short AxisIndex, [System.Runtime.InteropServices.In] ref short updateFlags);
        
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void AxisLabelUpdated([System.Runtime.InteropServices.In] ref short axisID, [System.Runtime.InteropServices.In] ref short AxisIndex, [System.Runtime.InteropServices.In] ref short labelSetIndex, [System.Runtime.InteropServices.In] ref short LabelIndex, [System.Runtime.InteropServices.In] ref short updateFlags);
        
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void AxisTitleUpdated([System.Runtime.InteropServices.In] ref short axisID, [System.Runtime.InteropServices.In] ref short AxisIndex, [System.Runtime.InteropServices.In] ref short updateFlags);
        
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void ChartUpdated([System.Runtime.InteropServices.In] ref short updateFlags);
        
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void FootnoteUpdated([System.Runtime.InteropServices.In] ref short updateFlags);
        
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void LegendUpdated([System.Runtime.InteropServices.In] ref short updateFlags);
        
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void PlotUpdated([System.Runtime.InteropServices.In] ref short updateFlags);
        
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void PointUpdated([System.Runtime.InteropServices.In] ref short Series, [System.Runtime.InteropServices.In] ref short DataPoint, [System.Runtime.InteropServices.In] ref short updateFlags);
        
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void PointLabelUpdated([System.Runtime.InteropServices.In] ref short Series, [System.Runtime.InteropServices.In] ref short DataPoint, [System.Runtime.InteropServices.In] ref short updateFlags);
        
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void SeriesUpdated([System.Runtime.InteropServices.In] ref short Series, [System.Runtime.InteropServices.In] ref short updateFlags);
        
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void TitleUpdated([System.Runtime.InteropServices.In] ref short updateFlags);
        
        /// <summary>
        /// This is the only event that reports data cells. It carries six shorts: Row, Column,
        /// labelRow, labelColumn, labelSetIndex and updateFlags. Like the other Updated events, it
        /// returns nothing to the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(38)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void DataUpdated([System.Runtime.InteropServices.In] ref short Row, [System.Runtime.InteropServices.In] ref short Column, [System.Runtime.InteropServices.In] ref short labelRow, [System.Runtime.InteropServices.In] ref short labelColumn, [System.Runtime.InteropServices.In] ref short labelSetIndex, [System.Runtime.InteropServices.In] ref short updateFlags);
        
        /// <summary>
        /// DonePainting takes no arguments, so a handler learns only that the event was raised.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void DonePainting();
        
        /// <summary>
        /// Click and the mouse and key events after it use the stock negative DispIds -600 through
        /// -607, which OLE controls share.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-600)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void Click();
        
        [System.Runtime.InteropServices.DispIdAttribute(-601)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void DblClick();
        
        /// <summary>
        /// KeyCode is an In ref while Shift goes by value, and KeyUp repeats the same split.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-602)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void KeyDown([System.Runtime.InteropServices.In] ref short KeyCode, [System.Runtime.InteropServices.In] short Shift);
        
        /// <summary>
        /// KeyPress carries a single In ref short and no shift state, unlike KeyDown and KeyUp.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-603)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void KeyPress([System.Runtime.InteropServices.In] ref short KeyAscii);
        
        [System.Runtime.InteropServices.DispIdAttribute(-604)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void KeyUp([System.Runtime.InteropServices.In] ref short KeyCode, [System.Runtime.InteropServices.In] short Shift);
        
        /// <summary>
        /// X and Y are ints tagged with the stdole OLE_XPOS_PIXELS and OLE_YPOS_PIXELS alias names.
        /// The aliases only annotate the type library, and the values still marshal as int. Button
        /// and Shift are plain shorts passed by value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-605)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void MouseDown([System.Runtime.InteropServices.In] short Button, [System.Runtime.InteropServices.In] short Shift, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int X, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int Y);
        
        [System.Runtime.InteropServices.DispIdAttribute(-606)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void MouseMove([System.Runtime.InteropServices.In] short Button, [System.Runtime.InteropServices.In] short Shift, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int X, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int Y);
        
        [System.Runtime.InteropServices.DispIdAttribute(-607)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        void MouseUp([System.Runtime.InteropServices.In] short Button, [System.Runtime.InteropServices.In] short Shift, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int X, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int Y);
    }
    
    /// <summary>
    /// ComVisible(false) keeps this delegate out of any exported type library. Its parameters
    /// mirror AxisActivated in _DMSChartEvents one for one, so a method of this type can be called
    /// with that event's arguments. Because Cancel is out, every handler must assign it.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DMSChartEvents_AxisActivatedEventHandler([System.Runtime.InteropServices.In] ref short axisID, [System.Runtime.InteropServices.In] ref short AxisIndex, [System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
    
    /// <summary>
    /// This delegate mirrors AxisLabelActivated, with the same six parameters in the same order. A
    /// change in order or in ref versus out on any parameter would make the two signatures
    /// incompatible.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DMSChartEvents_AxisLabelActivatedEventHandler([System.Runtime.InteropServices.In] ref short axisID, [System.Runtime.InteropServices.In] ref short AxisIndex, [System.Runtime.InteropServices.In] ref short labelSetIndex, [System.Runtime.InteropServices.In] ref short LabelIndex, [System.Runtime.InteropServices.In] ref short MouseFlags, out short Cancel);
}
