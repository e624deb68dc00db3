/*
 * Gives managed code the full surface of an ActiveX charting control without any managed logic of
 * its own. There are no fields or bodies, so every value read back is whatever the control returns
 * at that moment. Charts are built through calls such as NewGraph, NewXAxis, NewYAxis, NewDataSet,
 * AddDataPoint, AddMathFunc and AddText. They are styled through the multi-argument style methods
 * or the get_/set_ property pairs, and redrawn through Refresh, RefreshCurrentGraph or
 * RefreshGraphs. Nine extern events carry notifications back from the control, the same nine that
 * __ecGraph_EventProvider implements explicitly.
 */
namespace ecGraphOcx
{
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;

	/// <summary>
	/// Runtime-callable wrapper for the charting control. ComImport makes the runtime create the
	/// COM class with this GUID instead of a managed object. The extern members are routed to that
	/// object through the listed interfaces, so each signature and DispId must match the control's
	/// type library. ComSourceInterfaces takes a list of event interface names separated by nulls
	/// and ended by a double null, which is why the string ends in "\0\0". FControl marks the type
	/// as an ActiveX control, so it is normally hosted on a form rather than created on its own.
	/// </summary>
	[ComImport, Guid("CF906079-727A-4A8C-B532-A34D875AA99E"), TypeLibType(TypeLibTypeFlags.FControl), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("ecGraphOcx.__ecGraph\0\0")]
	public class ecGraphClass : _ecGraph, ecGraph, __ecGraph_Event
	{
		// For mapping interface Methods

		[DispId(1073938451)]
		public virtual extern bool SuppressRaisingEvents { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		/// <summary>
		/// SuppressRaisingEvents and AxisMarksInFront are the only members written as C# properties
		/// with both get and set extern accessors. Their DispIds sit apart from both the method ids
		/// and the get_/set_ pair ids below, so each must be matched on its own.
		/// </summary>
		[DispId(1073938452)]
		public virtual extern bool AxisMarksInFront { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		/// <summary>
		/// Both parameters are required and the method returns nothing, so the range is read from
		/// a1 and a2 after the call. C# demands a definitely assigned variable for every ref
		/// argument, so initialise both first.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809473)]
		public virtual extern void GetAxisRange([In, Out] ref double a1, [In, Out] ref double a2);
		/// <summary>
		/// Every parameter in this class is passed by reference with In and Out, so the control may
		/// write back into the caller's variable. Callers must pass variables, not constants,
		/// wherever the compiler requires a ref argument.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809474)]
		public virtual extern void SetTooltip([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Tooltip);
		/// <summary>
		/// Landscape is optional, and when it is left out the control receives false.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809475)]
		public virtual extern void PrintImage([In, Out, Optional, DefaultParameterValue(false)] ref bool Landscape);
		/// <summary>
		/// Filename crosses as a BSTR in both directions, so after the call the caller's variable
		/// holds whatever string the control left in it.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809476)]
		public virtual extern void SaveImage([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
		/// <summary>
		/// Style is a short, so its value must fit -32768 to 32767. An int variable cannot be
		/// passed here because a ref argument must match the parameter type exactly.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809477)]
		public virtual extern void SetCrossHair([In, Out] ref short Style);
		/// <summary>
		/// The single BSTR argument S is required and, like every string in this class, is passed
		/// in and out.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809479)]
		public virtual extern void RegisterecGraph([In, Out, MarshalAs(UnmanagedType.BStr)] ref string S);
		/// <summary>
		/// All five parameters are optional, with defaults -1, -1, false, false and false in
		/// declaration order. Named arguments let a caller set one of them, such as LogScale,
		/// without spelling out the ones before it.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809480)]
		public virtual extern void AxisStyle([In, Out, Optional, DefaultParameterValue(-1)] ref int LineColor, [In, Out, Optional, DefaultParameterValue((short)-1)] ref short LineThickness, [In, Out, Optional, DefaultParameterValue(false)] ref bool LogScale, [In, Out, Optional, DefaultParameterValue(false)] ref bool Reverse, [In, Out, Optional, DefaultParameterValue(false)] ref bool FarSide);
		/// <summary>
		/// MajorDivs and MinorDivs carry Optional without a DefaultParameterValue, unlike their
		/// neighbours, so no default is stated for them. TextLabels defaults to an empty string,
		/// ScaleStyle to -1, and Value1 and Value2 to 0.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809481)]
		public virtual extern void AxisScaleStyle([In, Out, Optional, DefaultParameterValue(0d)] ref double Value1, [In, Out, Optional, DefaultParameterValue(0d)] ref double Value2, [In, Out, Optional] ref short MajorDivs, [In, Out, Optional] ref short MinorDivs, [In, Out, Optional, DefaultParameterValue((short)(-1))] ref short ScaleStyle, [In, Out, Optional, DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] ref string TextLabels);
		/// <summary>
		/// Shift defaults to -1 here, but the Shift of AxisLabelStyle defaults to 0, so copying a
		/// call between the two methods changes what an omitted Shift sends. Show defaults to true.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809482)]
		public virtual extern void AxisTitleStyle([In, Out, Optional, DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] ref string Title, [In, Out, Optional, DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] ref string Font, [In, Out, Optional, DefaultParameterValue(-1)] ref int FontColor, [In, Out, Optional, DefaultParameterValue(-1)] ref int Shift, [In, Out, Optional, DefaultParameterValue(true)] ref bool Show);
		/// <summary>
		/// LabelAngle is the only float among these five parameters, and an omitted angle sends 0.
		/// Font is a BSTR defaulting to an empty string, and FontColor defaults to -1.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809483)]
		public virtual extern void AxisLabelStyle([In, Out, Optional, DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] ref string Font, [In, Out, Optional, DefaultParameterValue(-1)] ref int FontColor, [In, Out, Optional, DefaultParameterValue(0)] ref int Shift, [In, Out, Optional, DefaultParameterValue(0f)] ref float LabelAngle, [In, Out, Optional, DefaultParameterValue(true)] ref bool Show);
		/// <summary>
		/// Four optional values: two int colours defaulting to -1 and two bool switches defaulting
		/// to true, so a call with no arguments sends -1, -1, true, true.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809484)]
		public virtual extern void AxisGridStyle([In, Out, Optional, DefaultParameterValue(-1)] ref int MajorGridColor, [In, Out, Optional, DefaultParameterValue(-1)] ref int MinorGridColor, [In, Out, Optional, DefaultParameterValue(true)] ref bool MajorGridShow, [In, Out, Optional, DefaultParameterValue(true)] ref bool MinorGridShow);
		/// <summary>
		/// Thickness is a short here, but set_AxisTickThickness takes a byte, so a value that fits
		/// one may not fit the other. For example, 300 is valid here, yet (byte)300 wraps to 44 in
		/// unchecked code. Length is a float defaulting to -1.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809485)]
		public virtual extern void AxisTickStyle([In, Out, Optional, DefaultParameterValue((short)-1)] ref short Thickness, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Length, [In, Out, Optional, DefaultParameterValue(true)] ref bool Inside, [In, Out, Optional, DefaultParameterValue(false)] ref bool Outside, [In, Out, Optional, DefaultParameterValue(true)] ref bool BothEnds);
		/// <summary>
		/// Left, Top, Width and Height are floats that all default to -1, in that order. A caller
		/// that knows only one of them can pass it by name and leave the rest at their defaults.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809486)]
		public virtual extern void GraphPosition([In, Out, Optional, DefaultParameterValue(-1f)] ref float Left, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Top, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Width, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Height);
		/// <summary>
		/// Same shape as GraphPosition, but the last two parameters are named Right and Bottom
		/// rather than Width and Height. All four default to -1.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809487)]
		public virtual extern void BorderWidths([In, Out, Optional, DefaultParameterValue(-1f)] ref float Left, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Top, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Right, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Bottom);
		/// <summary>
		/// Ten optional parameters: the first six match PageColors and PlotAreaColors in name, type
		/// and default, and the last four match BorderWidths. gStyle is the one fill parameter
		/// whose default is 1 rather than -1, and Transparent defaults to false.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809488)]
		public virtual extern void BorderStyle([In, Out, Optional, DefaultParameterValue(-1)] ref int Color1, [In, Out, Optional, DefaultParameterValue(-1)] ref int Color2, [In, Out, Optional, DefaultParameterValue((short)-1)] ref short GradientAngle, [In, Out, Optional, DefaultParameterValue(-1f)] ref float gShift, [In, Out, Optional, DefaultParameterValue((short)1)] ref short gStyle, [In, Out, Optional, DefaultParameterValue(false)] ref bool Transparent, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Left, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Top, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Right, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Bottom);
		/// <summary>
		/// Shares its six-parameter list and defaults exactly with PlotAreaColors, so one set of
		/// argument variables can serve both calls. GradientAngle is a short here, while
		/// GetGradient hands the angle back as a float.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809489)]
		public virtual extern void PageColors([In, Out, Optional, DefaultParameterValue(-1)] ref int Color1, [In, Out, Optional, DefaultParameterValue(-1)] ref int Color2, [In, Out, Optional, DefaultParameterValue((short)-1)] ref short GradientAngle, [In, Out, Optional, DefaultParameterValue(-1f)] ref float gShift, [In, Out, Optional, DefaultParameterValue((short)1)] ref short gStyle, [In, Out, Optional, DefaultParameterValue(false)] ref bool Transparent);
		/// <summary>
		/// The signature is identical to PageColors, and only the name and DispId differ, so
		/// calling the wrong one of the two still compiles.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809490)]
		public virtual extern void PlotAreaColors([In, Out, Optional, DefaultParameterValue(-1)] ref int Color1, [In, Out, Optional, DefaultParameterValue(-1)] ref int Color2, [In, Out, Optional, DefaultParameterValue((short)-1)] ref short GradientAngle, [In, Out, Optional, DefaultParameterValue(-1f)] ref float gShift, [In, Out, Optional, DefaultParameterValue((short)1)] ref short gStyle, [In, Out, Optional, DefaultParameterValue(false)] ref bool Transparent);
		/// <summary>
		/// HorizShift is a short while VerticalShift is an int, so one shared variable cannot serve
		/// both ref arguments. Both default to 0, Title and Font to empty strings, FontColor to -1
		/// and Show to true.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809491)]
		public virtual extern void GraphTitleStyle([In, Out, Optional, DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] ref string Title, [In, Out, Optional, DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] ref string Font, [In, Out, Optional, DefaultParameterValue(-1)] ref int FontColor, [In, Out, Optional, DefaultParameterValue((short)0)] ref short HorizShift, [In, Out, Optional, DefaultParameterValue(0)] ref int VerticalShift, [In, Out, Optional, DefaultParameterValue(true)] ref bool Show);
		/// <summary>
		/// Thirteen optional parameters in a fixed order, from Font through Show. With so many
		/// positional slots, named arguments are the least error-prone way to set one of them.
		/// EdgeThickness is a short here, but set_LegendEdgeThickness takes an int.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809492)]
		public virtual extern void LegendTableStyle([In, Out, Optional, DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] ref string Font, [In, Out, Optional, DefaultParameterValue(-1)] ref int FontColor, [In, Out, Optional, DefaultParameterValue(-1f)] ref float LeftPercent, [In, Out, Optional, DefaultParameterValue(-1f)] ref float TopPercent, [In, Out, Optional, DefaultParameterValue(-1)] ref int EdgeColor, [In, Out, Optional, DefaultParameterValue((short)-1)] ref short EdgeThickness, [In, Out, Optional, DefaultParameterValue(-1)] ref int Color1, [In, Out, Optional, DefaultParameterValue(-1)] ref int Color2, [In, Out, Optional, DefaultParameterValue((short)-1)] ref short GradientAngle, [In, Out, Optional, DefaultParameterValue(-1f)] ref float gShift, [In, Out, Optional, DefaultParameterValue((short)1)] ref short gStyle, [In, Out, Optional, DefaultParameterValue(false)] ref bool Transparent, [In, Out, Optional, DefaultParameterValue(true)] ref bool Show);
		/// <summary>
		/// Fourteen parameters. Symbol defaults to -3, the only such default in this class, and
		/// BarBaseValue is a double defaulting to 0. TextFont and ErrorBarColor are Optional
		/// without a stated default, and ShowErrorBar defaults to true.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809493)]
		public virtual extern void SymbolStyle([In, Out, Optional, DefaultParameterValue((short)-3)] ref short Symbol, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Size, [In, Out, Optional, DefaultParameterValue(-1)] ref int Color1, [In, Out, Optional, DefaultParameterValue(-1)] ref int Color2, [In, Out, Optional, DefaultParameterValue((short)-1)] ref short EdgeThickness, [In, Out, Optional, DefaultParameterValue(false)] ref bool Bar3D, [In, Out, Optional, DefaultParameterValue(0f)] ref float BarOffset, [In, Out, Optional, DefaultParameterValue(false)] ref bool BarShadow, [In, Out, Optional, DefaultParameterValue(false)] ref bool Stacked, [In, Out, Optional, DefaultParameterValue(false)] ref bool BarBase, [In, Out, Optional, DefaultParameterValue(0d)] ref double BarBaseValue, [In, Out, Optional, DefaultParameterValue(true)] ref bool ShowErrorBar, [In, Out, Optional] [MarshalAs(UnmanagedType.BStr)] ref string TextFont, [In, Out, Optional] ref int ErrorBarColor);
		/// <summary>
		/// Color defaults to -1 while Thickness and Style both default to 1. All three are
		/// optional, so a bare call still sends three values.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809494)]
		public virtual extern void DataLine([In, Out, Optional, DefaultParameterValue(-1)] ref int Color, [In, Out, Optional, DefaultParameterValue((short)1)] ref short Thickness, [In, Out, Optional, DefaultParameterValue((short)1)] ref short Style);
		/// <summary>
		/// Every parameter is required and the method returns nothing, so pass five variables of
		/// exactly these types (two ints, two floats and a short) and read them after the call.
		/// gAngle is a float here, although the style methods take the angle as a short.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809495)]
		public virtual extern void GetGradient([In, Out] ref int EcColor1, [In, Out] ref int EcColor2, [In, Out] ref float gAngle, [In, Out] ref float gShift, [In, Out] ref short gStyle);
		/// <summary>
		/// The single required int is read back through EcColor1 after the call.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809496)]
		public virtual extern void GetColor([In, Out] ref int EcColor1);
		/// <summary>
		/// SetSelectedData and GetSelectedData both take a ref short named DataIndex. The getter
		/// returns void, so its only result is the value left in that variable.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809498)]
		public virtual extern void SetSelectedData([In, Out] ref short DataIndex);
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809499)]
		public virtual extern void GetSelectedData([In, Out] ref short DataIndex);
		/// <summary>
		/// Returns a short and takes an optional short Index that defaults to 1. The returned short
		/// and the value left in Index are two separate results.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809500)]
		public virtual extern short SelectXaxis([In, Out, Optional, DefaultParameterValue((short)1)] ref short Index);
		/// <summary>
		/// SelectYaxis mirrors SelectXaxis exactly, so an omitted index sends 1, not 0.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809501)]
		public virtual extern short SelectYaxis([In, Out, Optional, DefaultParameterValue((short)1)] ref short Index);
		/// <summary>
		/// SetSelectedAxis and GetSelectedAxisIndex each return a short and also take a ref short,
		/// so one call can yield two values.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809502)]
		public virtual extern short SetSelectedAxis([In, Out] ref short AxisIndex);
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809503)]
		public virtual extern short GetSelectedAxisIndex([In, Out] ref short XY);
		/// <summary>
		/// Takes no arguments and returns a string converted from a BSTR; the marshaller frees the
		/// native copy.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809504)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GraphTitle();
		/// <summary>
		/// The names arrive as a System.Array rather than a typed array, so elements must be cast
		/// or read with GetValue. NumAxes comes back as a short alongside it, and both ref
		/// variables must be assigned before the call.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809505)]
		public virtual extern void GetAxisNames([In, Out] ref System.Array AxisNames, [In, Out] ref short NumAxes);
		/// <summary>
		/// Same output pattern as GetAxisNames: an untyped array plus a short count, both written
		/// into the caller's variables.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809506)]
		public virtual extern void GetDataSetNames([In, Out] ref System.Array DataSetNames, [In, Out] ref short NumDataSets);
		/// <summary>
		/// GraphIndex and Version have only a get accessor, so assigning to them does not compile.
		/// Version is returned as a BSTR.
		/// </summary>
		[DispId(1745027200)]
		public virtual extern short GraphIndex { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		[DispId(1745027199)]
		public virtual extern string Version { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
		/// <summary>
		/// xAxisIndex and yAxisIndex are typed object and marshalled as VARIANT, so the runtime
		/// picks the managed type from the variant. Callers must check or convert the value rather
		/// than assume a particular numeric type.
		/// </summary>
		[DispId(1745027198)]
		public virtual extern object xAxisIndex { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; }
		[DispId(1745027197)]
		public virtual extern object yAxisIndex { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; }
		/// <summary>
		/// Each property is exposed as a get_/set_ pair that shares one DispId. SpecialName lets
		/// the pair act as a property. The pair's DispIds must stay identical and must not collide
		/// with any other member.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027196)]
		public virtual extern void set_AxisTitle([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
		/// <summary>
		/// AxisTitle is the only get_/set_ pair typed object and marshalled as VARIANT, so any
		/// value the marshaller can turn into a VARIANT compiles here.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027196)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object get_AxisTitle();
		/// <summary>
		/// Every bool pair from here uses COM's default VARIANT_BOOL marshalling, so true crosses
		/// as -1 and false as 0.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027195)]
		public virtual extern void set_AxisGridMajor([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027195)]
		public virtual extern bool get_AxisGridMajor();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027194)]
		public virtual extern void set_AxisGridMinor([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027194)]
		public virtual extern bool get_AxisGridMinor();
		/// <summary>
		/// AxisTickLength is a float, so 0.1 is stored as the nearest float and widens to
		/// 0.10000000149011612 if assigned to a double.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027193)]
		public virtual extern void set_AxisTickLength([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027193)]
		public virtual extern float get_AxisTickLength();
		/// <summary>
		/// AxisTicksBothEnds, AxisTicksInside and AxisTicksOutside match the BothEnds, Inside and
		/// Outside arguments of AxisTickStyle in name and type. Those arguments default there to
		/// true, true and false.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027192)]
		public virtual extern void set_AxisTicksBothEnds([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027192)]
		public virtual extern bool get_AxisTicksBothEnds();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027191)]
		public virtual extern void set_AxisTicksInside([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027191)]
		public virtual extern bool get_AxisTicksInside();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027190)]
		public virtual extern void set_AxisTicksOutside([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027190)]
		public virtual extern bool get_AxisTicksOutside();
		/// <summary>
		/// AxisTickThickness is a byte, range 0 to 255, so a computed int must be cast, and an
		/// unchecked cast of 256 gives 0.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027189)]
		public virtual extern void set_AxisTickThickness([In, Out] ref byte p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027189)]
		public virtual extern byte get_AxisTickThickness();
		/// <summary>
		/// AxisMajGridColor and AxisMinGridColor carry colours as int, the same type AxisGridStyle
		/// uses for its two colour arguments.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027188)]
		public virtual extern void set_AxisMajGridColor([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027188)]
		public virtual extern int get_AxisMajGridColor();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027187)]
		public virtual extern void set_AxisMinGridColor([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027187)]
		public virtual extern int get_AxisMinGridColor();
		/// <summary>
		/// AxisColor is an int and AxisThickness a byte, while AxisStyle takes LineColor as an int
		/// and LineThickness as a short. A thickness moved from AxisStyle to this pair must fit 0
		/// to 255.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027186)]
		public virtual extern void set_AxisColor([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027186)]
		public virtual extern int get_AxisColor();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027185)]
		public virtual extern void set_AxisThickness([In, Out] ref byte p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027185)]
		public virtual extern byte get_AxisThickness();
		/// <summary>
		/// AxisLabelFont is a BSTR pair: the setter takes the string by ref, and the getter returns
		/// a new managed string.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027184)]
		public virtual extern void set_AxisLabelFont([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027184)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_AxisLabelFont();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027183)]
		public virtual extern void set_AxisLabelColor([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027183)]
		public virtual extern int get_AxisLabelColor();
		/// <summary>
		/// AxisLabelsHoriz is a short, not a bool, even though AxisShowLabels below is a bool, so
		/// the setter needs a short variable.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027182)]
		public virtual extern void set_AxisLabelsHoriz([In, Out] ref short p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027182)]
		public virtual extern short get_AxisLabelsHoriz();
		/// <summary>
		/// AxisLabelShift is a float, while the Shift argument of AxisLabelStyle is an int.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027181)]
		public virtual extern void set_AxisLabelShift([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027181)]
		public virtual extern float get_AxisLabelShift();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027180)]
		public virtual extern void set_AxisShowLabels([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027180)]
		public virtual extern bool get_AxisShowLabels();
		/// <summary>
		/// The title font, colour, shift and show pairs share their names with the Font, FontColor,
		/// Shift and Show arguments of AxisTitleStyle. However, AxisTitleShift is a float, whereas
		/// AxisTitleStyle takes Shift as an int.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027179)]
		public virtual extern void set_AxisTitleFont([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027179)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_AxisTitleFont();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027178)]
		public virtual extern void set_AxisTitleColor([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027178)]
		public virtual extern int get_AxisTitleColor();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027177)]
		public virtual extern void set_AxisTitleShift([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027177)]
		public virtual extern float get_AxisTitleShift();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027176)]
		public virtual extern void set_AxisShowTitle([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027176)]
		public virtual extern bool get_AxisShowTitle();
		/// <summary>
		/// AxisFarSide and AxisHide are plain bool pairs. FarSide also appears as an optional
		/// argument of AxisStyle, where it defaults to false.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027175)]
		public virtual extern void set_AxisFarSide([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027175)]
		public virtual extern bool get_AxisFarSide();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027174)]
		public virtual extern void set_AxisHide([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027174)]
		public virtual extern bool get_AxisHide();
		/// <summary>
		/// AxisValue1 and AxisValue2 are doubles, as are Value1 and Value2 of AxisScaleStyle, so
		/// values pass between the two without conversion.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027173)]
		public virtual extern void set_AxisValue1([In, Out] ref double p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027173)]
		public virtual extern double get_AxisValue1();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027172)]
		public virtual extern void set_AxisValue2([In, Out] ref double p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027172)]
		public virtual extern double get_AxisValue2();
		/// <summary>
		/// AxisScale is a byte, while AxisScaleStyle takes ScaleStyle as a short defaulting to -1.
		/// -1 cannot be stored in a byte, and an unchecked cast of -1 to byte gives 255.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027171)]
		public virtual extern void set_AxisScale([In, Out] ref byte p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027171)]
		public virtual extern byte get_AxisScale();
		/// <summary>
		/// AxisLog and AxisReverse have the same bool type as the LogScale and Reverse arguments of
		/// AxisStyle.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027170)]
		public virtual extern void set_AxisLog([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027170)]
		public virtual extern bool get_AxisLog();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027169)]
		public virtual extern void set_AxisReverse([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027169)]
		public virtual extern bool get_AxisReverse();
		/// <summary>
		/// AxisTextLabels is a single BSTR, the same type AxisScaleStyle takes as TextLabels.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027168)]
		public virtual extern void set_AxisTextLabels([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027168)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_AxisTextLabels();
		/// <summary>
		/// AxisMajorDivs and AxisMinorDivs are shorts, matching MajorDivs and MinorDivs of
		/// AxisScaleStyle, which are the two optional arguments there with no stated default.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027167)]
		public virtual extern void set_AxisMajorDivs([In, Out] ref short p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027167)]
		public virtual extern short get_AxisMajorDivs();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027166)]
		public virtual extern void set_AxisMinorDivs([In, Out] ref short p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027166)]
		public virtual extern short get_AxisMinorDivs();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027165)]
		public virtual extern void set_AxisDP([In, Out] ref short p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027165)]
		public virtual extern short get_AxisDP();
		/// <summary>
		/// The legend pairs start here. LegendShow, LegendInFront and LegendDragging are bools,
		/// while LegendTransparent further down is an int.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027164)]
		public virtual extern void set_LegendShow([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027164)]
		public virtual extern bool get_LegendShow();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027163)]
		public virtual extern void set_LegendInFront([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027163)]
		public virtual extern bool get_LegendInFront();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027162)]
		public virtual extern void set_LegendDragging([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027162)]
		public virtual extern bool get_LegendDragging();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027161)]
		public virtual extern void set_ShowDataID([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027161)]
		public virtual extern bool get_ShowDataID();
		/// <summary>
		/// LegendFontColor is an int and LegendFont a BSTR, the same types as FontColor and Font in
		/// LegendTableStyle.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027160)]
		public virtual extern void set_LegendFontColor([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027160)]
		public virtual extern int get_LegendFontColor();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027159)]
		public virtual extern void set_LegendFont([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027159)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_LegendFont();
		/// <summary>
		/// LegendTableColor1 and LegendTableColor2 are ints, matching Color1 and Color2 of
		/// LegendTableStyle, which both default to -1 there.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027158)]
		public virtual extern void set_LegendTableColor1([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027158)]
		public virtual extern int get_LegendTableColor1();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027157)]
		public virtual extern void set_LegendTableColor2([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027157)]
		public virtual extern int get_LegendTableColor2();
		/// <summary>
		/// LegendGradient is a short, while LegendGshift and LegendGStyle are floats.
		/// LegendTableStyle takes gStyle as a short, so a value read from get_LegendGStyle needs an
		/// explicit cast before being passed there, and 1.7 would become 1.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027156)]
		public virtual extern void set_LegendGradient([In, Out] ref short p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027156)]
		public virtual extern short get_LegendGradient();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027155)]
		public virtual extern void set_LegendGshift([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027155)]
		public virtual extern float get_LegendGshift();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027154)]
		public virtual extern void set_LegendGStyle([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027154)]
		public virtual extern float get_LegendGStyle();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027153)]
		public virtual extern void set_LegendEdgeColor([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027153)]
		public virtual extern int get_LegendEdgeColor();
		/// <summary>
		/// LegendEdgeThickness is an int, BorderEdgeThickness and PageEdgeThickness are shorts, and
		/// DataSymbolEdgeThickness is a byte, so each setter needs its own variable type.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027152)]
		public virtual extern void set_LegendEdgeThickness([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027152)]
		public virtual extern int get_LegendEdgeThickness();
		/// <summary>
		/// LegendTransparent is an int, as are BorderTransparent, PlotAreaTransparent and
		/// PageTransparent. The style methods take Transparent as a bool, and DataTransparent is a
		/// bool pair.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027151)]
		public virtual extern void set_LegendTransparent([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027151)]
		public virtual extern int get_LegendTransparent();
		/// <summary>
		/// LegendTableLeft and LegendTableTop are floats, the same type as LeftPercent and
		/// TopPercent in LegendTableStyle.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027150)]
		public virtual extern void set_LegendTableLeft([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027150)]
		public virtual extern float get_LegendTableLeft();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027149)]
		public virtual extern void set_LegendTableTop([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027149)]
		public virtual extern float get_LegendTableTop();
		/// <summary>
		/// Five bool pairs follow, GraphInclude through GraphAllowDragging. Each get or set is its
		/// own COM call, so changing several settings costs one call apiece.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027148)]
		public virtual extern void set_GraphInclude([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027148)]
		public virtual extern bool get_GraphInclude();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027147)]
		public virtual extern void set_GraphShowTitle([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027147)]
		public virtual extern bool get_GraphShowTitle();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027146)]
		public virtual extern void set_GraphAllowZoom([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027146)]
		public virtual extern bool get_GraphAllowZoom();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027145)]
		public virtual extern void set_GraphShowXY([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027145)]
		public virtual extern bool get_GraphShowXY();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027144)]
		public virtual extern void set_GraphAllowDragging([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027144)]
		public virtual extern bool get_GraphAllowDragging();
		/// <summary>
		/// GraphTitleColor is an int and GraphTitleFont a BSTR, matching FontColor and Font of
		/// GraphTitleStyle.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027143)]
		public virtual extern void set_GraphTitleColor([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027143)]
		public virtual extern int get_GraphTitleColor();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027142)]
		public virtual extern void set_GraphTitleFont([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027142)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_GraphTitleFont();
		/// <summary>
		/// GraphTitleVShift and GraphTitleHShift are floats, whereas GraphTitleStyle takes
		/// VerticalShift as an int and HorizShift as a short. A value such as 2.5 read here becomes
		/// 2 when cast to either integer type.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027141)]
		public virtual extern void set_GraphTitleVShift([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027141)]
		public virtual extern float get_GraphTitleVShift();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027140)]
		public virtual extern void set_GraphTitleHShift([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027140)]
		public virtual extern float get_GraphTitleHShift();
		/// <summary>
		/// The border pairs set one value each. BorderStyle sets the same-named colours, gradient
		/// and transparency in one call, but there Transparent is a bool while BorderTransparent is
		/// an int.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027139)]
		public virtual extern void set_BorderColor1([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027139)]
		public virtual extern int get_BorderColor1();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027138)]
		public virtual extern void set_BorderColor2([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027138)]
		public virtual extern int get_BorderColor2();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027137)]
		public virtual extern void set_BorderGradient([In, Out] ref short p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027137)]
		public virtual extern short get_BorderGradient();
		/// <summary>
		/// BorderGShift and BorderGStyle are floats, while BorderStyle takes gShift as a float and
		/// gStyle as a short defaulting to 1.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027136)]
		public virtual extern void set_BorderGShift([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027136)]
		public virtual extern float get_BorderGShift();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027135)]
		public virtual extern void set_BorderGStyle([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027135)]
		public virtual extern float get_BorderGStyle();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027134)]
		public virtual extern void set_BorderEdgeColor([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027134)]
		public virtual extern int get_BorderEdgeColor();
		/// <summary>
		/// BorderEdgeThickness is a short. BorderStyle has no edge colour or edge thickness
		/// argument, so BorderEdgeColor and this pair are the only members here that carry those
		/// values.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027133)]
		public virtual extern void set_BorderEdgeThickness([In, Out] ref short p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027133)]
		public virtual extern short get_BorderEdgeThickness();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027132)]
		public virtual extern void set_BorderTransparent([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027132)]
		public virtual extern int get_BorderTransparent();
		/// <summary>
		/// The PlotArea pairs share their names with the first six PlotAreaColors arguments, with
		/// two type differences. PlotAreaGStyle is a float here where gStyle is a short, and
		/// PlotAreaTransparent is an int here where Transparent is a bool.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027131)]
		public virtual extern void set_PlotAreaColor1([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027131)]
		public virtual extern int get_PlotAreaColor1();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027130)]
		public virtual extern void set_PlotAreaColor2([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027130)]
		public virtual extern int get_PlotAreaColor2();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027129)]
		public virtual extern void set_PlotAreaGradient([In, Out] ref short p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027129)]
		public virtual extern short get_PlotAreaGradient();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027128)]
		public virtual extern void set_PlotAreaGShift([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027128)]
		public virtual extern float get_PlotAreaGShift();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027127)]
		public virtual extern void set_PlotAreaGStyle([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027127)]
		public virtual extern float get_PlotAreaGStyle();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027126)]
		public virtual extern void set_PlotAreaTransparent([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027126)]
		public virtual extern int get_PlotAreaTransparent();
		/// <summary>
		/// The page pairs follow the same layout as the border ones, including PageEdgeColor and
		/// PageEdgeThickness, which PageColors has no argument for.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027125)]
		public virtual extern void set_PageColor1([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027125)]
		public virtual extern int get_PageColor1();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027124)]
		public virtual extern void set_PageColor2([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027124)]
		public virtual extern int get_PageColor2();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027123)]
		public virtual extern void set_PageGradient([In, Out] ref short p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027123)]
		public virtual extern short get_PageGradient();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027122)]
		public virtual extern void set_PageGShift([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027122)]
		public virtual extern float get_PageGShift();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027121)]
		public virtual extern void set_PageGStyle([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027121)]
		public virtual extern float get_PageGStyle();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027120)]
		public virtual extern void set_PageEdgeColor([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027120)]
		public virtual extern int get_PageEdgeColor();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027119)]
		public virtual extern void set_PageEdgeThickness([In, Out] ref short p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027119)]
		public virtual extern short get_PageEdgeThickness();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027118)]
		public virtual extern void set_PageTransparent([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027118)]
		public virtual extern int get_PageTransparent();
		/// <summary>
		/// DataLegend is a BSTR and DataInLegendTable a bool, the same types as Legend and
		/// InLegendTable in NewDataSet.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027117)]
		public virtual extern void set_DataLegend([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027117)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_DataLegend();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027116)]
		public virtual extern void set_DataInLegendTable([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027116)]
		public virtual extern bool get_DataInLegendTable();
		/// <summary>
		/// DataSymbol is a short, like the Symbol argument of SymbolStyle, which defaults to -3
		/// when omitted. DataSymbolSize is a float, like Size.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027115)]
		public virtual extern void set_DataSymbol([In, Out] ref short p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027115)]
		public virtual extern short get_DataSymbol();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027114)]
		public virtual extern void set_DataSymbolSize([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027114)]
		public virtual extern float get_DataSymbolSize();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027113)]
		public virtual extern void set_DataSymbolColor([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027113)]
		public virtual extern int get_DataSymbolColor();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027112)]
		public virtual extern void set_DataSymbolEdgeColor([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027112)]
		public virtual extern int get_DataSymbolEdgeColor();
		/// <summary>
		/// DataSymbolEdgeThickness is a byte, 0 to 255, while SymbolStyle takes EdgeThickness as a
		/// short defaulting to -1, which no byte can hold.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027111)]
		public virtual extern void set_DataSymbolEdgeThickness([In, Out] ref byte p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027111)]
		public virtual extern byte get_DataSymbolEdgeThickness();
		/// <summary>
		/// DataLineStyle is a short and DataLineThickness a byte. DataLine takes both Thickness and
		/// Style as shorts defaulting to 1, and Color as an int defaulting to -1.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027110)]
		public virtual extern void set_DataLineStyle([In, Out] ref short p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027110)]
		public virtual extern short get_DataLineStyle();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027109)]
		public virtual extern void set_DataLineColor([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027109)]
		public virtual extern int get_DataLineColor();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027108)]
		public virtual extern void set_DataLineThickness([In, Out] ref byte p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027108)]
		public virtual extern byte get_DataLineThickness();
		/// <summary>
		/// DataTransparent and DataHide are bool pairs, unlike the int transparency pairs of the
		/// legend, border, plot area and page.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027107)]
		public virtual extern void set_DataTransparent([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027107)]
		public virtual extern bool get_DataTransparent();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027106)]
		public virtual extern void set_DataHide([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027106)]
		public virtual extern bool get_DataHide();
		/// <summary>
		/// MathFunc is a BSTR, and MathFuncX1 and MathFuncX2 are doubles, the same types as the
		/// MathFunc, Fromx and Tox arguments of AddMathFunc.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027105)]
		public virtual extern void set_MathFunc([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027105)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_MathFunc();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027104)]
		public virtual extern void set_MathFuncX1([In, Out] ref double p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027104)]
		public virtual extern double get_MathFuncX1();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027103)]
		public virtual extern void set_MathFuncX2([In, Out] ref double p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027103)]
		public virtual extern double get_MathFuncX2();
		/// <summary>
		/// BarShadowColor is an int, and BarShadow, BarHoriz, Bar3D, BarStacked and BarBase are
		/// bools. SymbolStyle also carries Bar3D, BarShadow, Stacked and BarBase arguments, each
		/// defaulting to false.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027102)]
		public virtual extern void set_BarShadowColor([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027102)]
		public virtual extern int get_BarShadowColor();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027101)]
		public virtual extern void set_BarShadow([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027101)]
		public virtual extern bool get_BarShadow();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027100)]
		public virtual extern void set_BarHoriz([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027100)]
		public virtual extern bool get_BarHoriz();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027099)]
		public virtual extern void set_Bar3D([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027099)]
		public virtual extern bool get_Bar3D();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027098)]
		public virtual extern void set_BarStacked([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027098)]
		public virtual extern bool get_BarStacked();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027097)]
		public virtual extern void set_BarBase([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027097)]
		public virtual extern bool get_BarBase();
		/// <summary>
		/// BarBaseValue is a double and BarOffset a float, the same types as the SymbolStyle
		/// arguments of those names, which both default to 0 there.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027096)]
		public virtual extern void set_BarBaseValue([In, Out] ref double p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027096)]
		public virtual extern double get_BarBaseValue();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027095)]
		public virtual extern void set_BarOffset([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027095)]
		public virtual extern float get_BarOffset();
		/// <summary>
		/// ShowErrorBar is a bool and ErrorBarColor an int. In SymbolStyle, ShowErrorBar defaults
		/// to true while ErrorBarColor has no stated default.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027094)]
		public virtual extern void set_ShowErrorBar([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027094)]
		public virtual extern bool get_ShowErrorBar();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027093)]
		public virtual extern void set_ErrorBarColor([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027093)]
		public virtual extern int get_ErrorBarColor();
		/// <summary>
		/// DataText through DataTextPercent match AddText's eight arguments in name stem, order and
		/// type: string, two doubles, byte, string, int, short and bool.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027092)]
		public virtual extern void set_DataText([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027092)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_DataText();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027091)]
		public virtual extern void set_DataTextX([In, Out] ref double p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027091)]
		public virtual extern double get_DataTextX();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027090)]
		public virtual extern void set_DataTextY([In, Out] ref double p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027090)]
		public virtual extern double get_DataTextY();
		/// <summary>
		/// DataTextOri is a byte, so only 0 to 255 can be stored, and an int value needs an
		/// explicit cast.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027089)]
		public virtual extern void set_DataTextOri([In, Out] ref byte p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027089)]
		public virtual extern byte get_DataTextOri();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027088)]
		public virtual extern void set_DataTextFont([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027088)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_DataTextFont();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027087)]
		public virtual extern void set_DataTextColor([In, Out] ref int p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027087)]
		public virtual extern int get_DataTextColor();
		/// <summary>
		/// DataTextAngle is a short, so the setter needs a short variable even for a small angle
		/// such as 45.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027086)]
		public virtual extern void set_DataTextAngle([In, Out] ref short p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027086)]
		public virtual extern short get_DataTextAngle();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027085)]
		public virtual extern void set_DataTextPercent([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027085)]
		public virtual extern bool get_DataTextPercent();
		/// <summary>
		/// In DispId order the four margin pairs run left, bottom, top, right. BorderWidths takes
		/// its arguments as Left, Top, Right, Bottom, so the orders differ.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027084)]
		public virtual extern void set_PlotLeftMargin([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027084)]
		public virtual extern float get_PlotLeftMargin();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027083)]
		public virtual extern void set_PlotBottomMargin([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027083)]
		public virtual extern float get_PlotBottomMargin();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027082)]
		public virtual extern void set_PlotTopMargin([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027082)]
		public virtual extern float get_PlotTopMargin();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027081)]
		public virtual extern void set_PlotRightMargin([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027081)]
		public virtual extern float get_PlotRightMargin();
		/// <summary>
		/// GraphWholePage is a bool. GraphLeft, GraphTop, GraphWidth and GraphHeight are floats,
		/// with the same type and names as the four arguments of GraphPosition.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027080)]
		public virtual extern void set_GraphWholePage([In, Out] ref bool p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027080)]
		public virtual extern bool get_GraphWholePage();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027079)]
		public virtual extern void set_GraphLeft([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027079)]
		public virtual extern float get_GraphLeft();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027078)]
		public virtual extern void set_GraphTop([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027078)]
		public virtual extern float get_GraphTop();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027077)]
		public virtual extern void set_GraphWidth([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027077)]
		public virtual extern float get_GraphWidth();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027076)]
		public virtual extern void set_GraphHeight([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027076)]
		public virtual extern float get_GraphHeight();
		/// <summary>
		/// BorderLeft, BorderRight, BorderTop and BorderBottom are floats, the same type as the
		/// four arguments of BorderWidths.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027075)]
		public virtual extern void set_BorderLeft([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027075)]
		public virtual extern float get_BorderLeft();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027074)]
		public virtual extern void set_BorderRight([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027074)]
		public virtual extern float get_BorderRight();
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027073)]
		public virtual extern void set_BorderTop([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027073)]
		public virtual extern float get_BorderTop();
		/// <summary>
		/// This pair has the lowest property DispId, and every id from 1745027072 through
		/// 1745027200 is already taken, so a new property cannot reuse any of them.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027072)]
		public virtual extern void set_BorderBottom([In, Out] ref float p0);
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(1745027072)]
		public virtual extern float get_BorderBottom();
		/// <summary>
		/// AxisName is required, while a1 and a2 are optional doubles defaulting to 0. NewYAxis
		/// below has the same shape, with y1 and y2.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809510)]
		public virtual extern void NewXAxis([In, Out, MarshalAs(UnmanagedType.BStr)] ref string AxisName, [In, Out, Optional, DefaultParameterValue(0d)] ref double a1, [In, Out, Optional, DefaultParameterValue(0d)] ref double a2);
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809511)]
		public virtual extern void NewYAxis([In, Out, MarshalAs(UnmanagedType.BStr)] ref string AxisName, [In, Out, Optional, DefaultParameterValue(0d)] ref double y1, [In, Out, Optional, DefaultParameterValue(0d)] ref double y2);
		/// <summary>
		/// CopyToClipboard, RefreshCurrentGraph, Refresh and Reset take no arguments and return
		/// nothing, so a failing HRESULT can reach the caller only as an exception from the COM
		/// call.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809512)]
		public virtual extern void CopyToClipboard();
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809513)]
		public virtual extern void RefreshCurrentGraph();
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809514)]
		public virtual extern void Refresh();
		/// <summary>
		/// GetGraphNames follows the GetAxisNames pattern: an untyped System.Array and a short
		/// count, both returned through ref variables.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809515)]
		public virtual extern void GetGraphNames([In, Out] ref System.Array GraphTitles, [In, Out] ref short NumGraphs);
		/// <summary>
		/// X and Y are required, E and DataSet default to 0, and DataID has no stated default.
		/// Because DataSet is a short, a data set index above 32767 cannot be passed.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809518)]
		public virtual extern void AddDataPoint([In, Out] ref double X, [In, Out] ref double Y, [In, Out, Optional, DefaultParameterValue(0d)] ref double E, [In, Out, Optional, DefaultParameterValue((short)0)] ref short DataSet, [In, Out, Optional] [MarshalAs(UnmanagedType.BStr)] ref string DataID);
		/// <summary>
		/// Fromx and Tox default to 0, so an omitted range sends 0 and 0 along with the MathFunc
		/// string.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809519)]
		public virtual extern void AddMathFunc([In, Out, MarshalAs(UnmanagedType.BStr)] ref string MathFunc, [In, Out, Optional, DefaultParameterValue(0d)] ref double Fromx, [In, Out, Optional, DefaultParameterValue(0d)] ref double Tox);
		/// <summary>
		/// None of the eight parameters is optional, so every call must supply eight variables of
		/// exactly these types. The order is text, x, y, orientation byte, font, colour int, angle
		/// short and percent bool.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809520)]
		public virtual extern void AddText([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text, [In, Out] ref double TextX, [In, Out] ref double TextY, [In, Out] ref byte TextOri, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string TextFont, [In, Out] ref int TextColor, [In, Out] ref short TextAngle, [In, Out] ref bool TextPercent);
		/// <summary>
		/// Legend is required, and InLegendTable defaults to true, so a call without it sends true.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809522)]
		public virtual extern void NewDataSet([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Legend, [In, Out, Optional, DefaultParameterValue(true)] ref bool InLegendTable);
		/// <summary>
		/// SetSelectedGraph takes the index as a ref short, while GetSelectedGraph returns a short
		/// directly, so reading it needs no variable.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809523)]
		public virtual extern void SetSelectedGraph([In, Out] ref short GraphIndex);
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809524)]
		public virtual extern short GetSelectedGraph();
		/// <summary>
		/// GraphName is required, and x1, x2, y1 and y2 are optional doubles defaulting to 0, so a
		/// call with only the name sends four zeros.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809525)]
		public virtual extern void NewGraph([In, Out, MarshalAs(UnmanagedType.BStr)] ref string GraphName, [In, Out, Optional, DefaultParameterValue(0d)] ref double x1, [In, Out, Optional, DefaultParameterValue(0d)] ref double x2, [In, Out, Optional, DefaultParameterValue(0d)] ref double y1, [In, Out, Optional, DefaultParameterValue(0d)] ref double y2);
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809527)]
		public virtual extern void SetShowXYcoords([In, Out] ref bool TF);
		/// <summary>
		/// Both arguments are required: WhichIndex is a short and LegndOnPic1 a bool. The parameter
		/// name must be spelled as written when passing it by name.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809533)]
		public virtual extern void RefreshGraphs([In, Out] ref short WhichIndex, [In, Out] ref bool LegndOnPic1);
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610809563)]
		public virtual extern void Reset();
		/// <summary>
		/// Each event is an extern add/remove pair that the runtime implements for this COM class.
		/// A handler stays attached until it is removed, and __ecGraph_EventProvider's finalizer
		/// unadvises any sinks its list still holds.
		/// </summary>
		[method: MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern event __ecGraph_ClickEventHandler Click;
		[method: MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern event __ecGraph_DblClickEventHandler DblClick;
		[method: MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern event __ecGraph_MouseMoveEventHandler MouseMove;
		[method: MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern event __ecGraph_KeyPressEventHandler KeyPress;
		/// <summary>
		/// NewGraphInFront, GraphScaleChanged, GraphPositionChanged and LegendPositionChanged each
		/// have their own delegate type, so a handler's signature must match that delegate.
		/// </summary>
		[method: MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern event __ecGraph_NewGraphInFrontEventHandler NewGraphInFront;
		[method: MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern event __ecGraph_GraphScaleChangedEventHandler GraphScaleChanged;
		[method: MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern event __ecGraph_GraphPositionChangedEventHandler GraphPositionChanged;
		[method: MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern event __ecGraph_LegendPositionChangedEventHandler LegendPositionChanged;
		/// <summary>
		/// ErrorMsg is the last of the nine events. Each of the nine has a counterpart with the
		/// same handler type among the explicit implementations in __ecGraph_EventProvider.
		/// </summary>
		[method: MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern event __ecGraph_ErrorMsgEventHandler ErrorMsg;
	}
}
