namespace ecGraphOcx
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    /// <summary>
    /// COM dual interface for the control's default dispatch surface. The GUID and every DispId
    /// must match the registered type library exactly, because late-bound calls are routed by
    /// DispId and not by member name. Renaming a member is harmless, but changing a DispId, a
    /// parameter type or a parameter order breaks the binding.
    /// </summary>
    [ComImport]
    [Guid("323FC8C8-0506-4E27-ABED-0F3D6F50EDE3")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _ecGraph
    {
        /// <summary>
        /// Declared as an ordinary C# property, not as get_/set_ methods, so its setter takes the
        /// value by value rather than by ref. The compiler emits the getter before the setter, and
        /// the two take consecutive vtable slots in that order. The bool crosses as a VARIANT_BOOL.
        /// Its DispId lies outside the 0x6803 range the explicit accessor pairs use.
        /// </summary>
        [DispId(0x40030013)]
        bool SuppressRaisingEvents { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Same shape as SuppressRaisingEvents: a by-value setter, a getter declared first and a
        /// DispId adjacent to it. Moving either property below other members would shift every
        /// later vtable slot.
        /// </summary>
        [DispId(0x40030014)]
        bool AxisMarksInFront { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Nearly every parameter in this interface is passed as [In, Out] ref, so the control may
        /// write back into any argument, even ones that look like inputs. Callers should pass local
        /// copies rather than fields whose values must not change. Here the control fills both
        /// arguments with the range of the currently selected axis.
        /// </summary>
        [DispId(0x60030081)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetAxisRange([In, Out] ref double a1, [In, Out] ref double a2);
        /// <summary>
        /// The tooltip crosses as a BSTR in both directions. After the call, the caller's variable
        /// holds a string rebuilt from whatever BSTR the control leaves there, which may be a
        /// different string object from the one passed.
        /// </summary>
        [DispId(0x60030082)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetTooltip([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Tooltip);
        /// <summary>
        /// Optional parameters are declared with DefaultParameterValue so that C# callers can omit
        /// them. The value is still passed by reference, so the default travels as a real argument.
        /// Landscape defaults to false.
        /// </summary>
        [DispId(0x60030083)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PrintImage([In, Out, Optional, DefaultParameterValue(false)] ref bool Landscape);
        /// <summary>
        /// Filename is required and has no default. The declaration does not use PreserveSig, so a
        /// failing HRESULT from the control reaches the caller as an exception, not as a return
        /// value.
        /// </summary>
        [DispId(0x60030084)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SaveImage([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        /// <summary>
        /// Style is a short because the control's integer type is 16-bit. Passing an int value
        /// requires an explicit narrowing cast at the call site.
        /// </summary>
        [DispId(0x60030085)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetCrossHair([In, Out] ref short Style);
        /// <summary>
        /// One required BSTR and no return value. Any outcome can only come back through S itself
        /// or as an exception raised from a failing HRESULT.
        /// </summary>
        [DispId(0x60030087)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RegisterecGraph([In, Out, MarshalAs(UnmanagedType.BStr)] ref string S);
        /// <summary>
        /// In this style group, -1 for a colour or thickness appears to be the default meaning
        /// "leave unchanged". Booleans cannot carry that marker, so LogScale, Reverse and FarSide
        /// are always sent and will overwrite the current setting when omitted.
        /// </summary>
        [DispId(0x60030088)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AxisStyle([In, Out, Optional, DefaultParameterValue(-1)] ref int LineColor, [In, Out, Optional, DefaultParameterValue((short)(-1))] ref short LineThickness, [In, Out, Optional, DefaultParameterValue(false)] ref bool LogScale, [In, Out, Optional, DefaultParameterValue(false)] ref bool Reverse, [In, Out, Optional, DefaultParameterValue(false)] ref bool FarSide);
        /// <summary>
        /// MajorDivs and MinorDivs have no DefaultParameterValue, so when they are omitted the
        /// caller's runtime supplies the type default of zero for the short. ScaleStyle uses -1 as
        /// its default, while Value1 and Value2 default to 0.0.
        /// </summary>
        [DispId(0x60030089)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AxisScaleStyle([In, Out, Optional, DefaultParameterValue(0.0)] ref double Value1, [In, Out, Optional, DefaultParameterValue(0.0)] ref double Value2, [In, Out, Optional] ref short MajorDivs, [In, Out, Optional] ref short MinorDivs, [In, Out, Optional, DefaultParameterValue((short)(-1))] ref short ScaleStyle, [In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string TextLabels);
        /// <summary>
        /// Strings default to empty here. Title and Show are always passed, so omitting Show sends
        /// true and makes the title visible.
        /// </summary>
        [DispId(0x6003008a)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AxisTitleStyle([In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string Title, [In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string Font, [In, Out, Optional, DefaultParameterValue(-1)] ref int FontColor, [In, Out, Optional, DefaultParameterValue(-1)] ref int Shift, [In, Out, Optional, DefaultParameterValue(true)] ref bool Show);
        /// <summary>
        /// Shift defaults to 0 here, while AxisTitleStyle uses -1 for its Shift. The markers differ
        /// between the two methods, so copying a default across them changes behaviour.
        /// </summary>
        [DispId(0x6003008b)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AxisLabelStyle([In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string Font, [In, Out, Optional, DefaultParameterValue(-1)] ref int FontColor, [In, Out, Optional, DefaultParameterValue(0)] ref int Shift, [In, Out, Optional, DefaultParameterValue(0f)] ref float LabelAngle, [In, Out, Optional, DefaultParameterValue(true)] ref bool Show);
        /// <summary>
        /// Both colours default to -1 and both Show flags to true. A call that passes only the two
        /// colours therefore also sends true for MajorGridShow and MinorGridShow. The
        /// AxisMajGridColor, AxisMinGridColor, AxisGridMajor and AxisGridMinor pairs carry the same
        /// four values with the same int and bool types, one at a time.
        /// </summary>
        [DispId(0x6003008c)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AxisGridStyle([In, Out, Optional, DefaultParameterValue(-1)] ref int MajorGridColor, [In, Out, Optional, DefaultParameterValue(-1)] ref int MinorGridColor, [In, Out, Optional, DefaultParameterValue(true)] ref bool MajorGridShow, [In, Out, Optional, DefaultParameterValue(true)] ref bool MinorGridShow);
        /// <summary>
        /// Omitting the flags always sends Inside=true, Outside=false and BothEnds=true, whatever
        /// they were before. Thickness is a short here, so 300 can be sent. The AxisTickThickness
        /// property is a byte, where an unchecked (byte)300 in C# wraps to 44.
        /// </summary>
        [DispId(0x6003008d)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AxisTickStyle([In, Out, Optional, DefaultParameterValue((short)(-1))] ref short Thickness, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Length, [In, Out, Optional, DefaultParameterValue(true)] ref bool Inside, [In, Out, Optional, DefaultParameterValue(false)] ref bool Outside, [In, Out, Optional, DefaultParameterValue(true)] ref bool BothEnds);
        /// <summary>
        /// All four geometry values default to -1f, which looks like the "unchanged" marker. Any
        /// value other than the default is sent to the control as given.
        /// </summary>
        [DispId(0x6003008e)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GraphPosition([In, Out, Optional, DefaultParameterValue(-1f)] ref float Left, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Top, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Width, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Height);
        /// <summary>
        /// The four -1f-defaulted floats come in Left, Top, Right, Bottom order, the same as the
        /// tail of BorderStyle. GraphPosition uses Left, Top, Width, Height, so positional
        /// arguments copied between the two land in the wrong meaning for the last two.
        /// </summary>
        [DispId(0x6003008f)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void BorderWidths([In, Out, Optional, DefaultParameterValue(-1f)] ref float Left, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Top, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Right, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Bottom);
        /// <summary>
        /// The gradient parameters (Color1, Color2, GradientAngle, gShift, gStyle) follow the same
        /// order here as in PageColors, PlotAreaColors and LegendTableStyle. gStyle defaults to 1,
        /// not -1, so omitting it always sends 1. Transparent defaults to false and is always sent.
        /// </summary>
        [DispId(0x60030090)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void BorderStyle([In, Out, Optional, DefaultParameterValue(-1)] ref int Color1, [In, Out, Optional, DefaultParameterValue(-1)] ref int Color2, [In, Out, Optional, DefaultParameterValue((short)(-1))] ref short GradientAngle, [In, Out, Optional, DefaultParameterValue(-1f)] ref float gShift, [In, Out, Optional, DefaultParameterValue((short)1)] ref short gStyle, [In, Out, Optional, DefaultParameterValue(false)] ref bool Transparent, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Left, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Top, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Right, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Bottom);
        /// <summary>
        /// Takes exactly the first six parameters of BorderStyle, with identical types and
        /// defaults. It sets no widths. The page edge colour and thickness can only be set through
        /// the PageEdgeColor and PageEdgeThickness pairs.
        /// </summary>
        [DispId(0x60030091)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PageColors([In, Out, Optional, DefaultParameterValue(-1)] ref int Color1, [In, Out, Optional, DefaultParameterValue(-1)] ref int Color2, [In, Out, Optional, DefaultParameterValue((short)(-1))] ref short GradientAngle, [In, Out, Optional, DefaultParameterValue(-1f)] ref float gShift, [In, Out, Optional, DefaultParameterValue((short)1)] ref short gStyle, [In, Out, Optional, DefaultParameterValue(false)] ref bool Transparent);
        /// <summary>
        /// Same six parameters and defaults as PageColors. This interface declares no plot-area
        /// edge colour or thickness, so this gradient set and its property pairs are the only
        /// plot-area fill controls.
        /// </summary>
        [DispId(0x60030092)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PlotAreaColors([In, Out, Optional, DefaultParameterValue(-1)] ref int Color1, [In, Out, Optional, DefaultParameterValue(-1)] ref int Color2, [In, Out, Optional, DefaultParameterValue((short)(-1))] ref short GradientAngle, [In, Out, Optional, DefaultParameterValue(-1f)] ref float gShift, [In, Out, Optional, DefaultParameterValue((short)1)] ref short gStyle, [In, Out, Optional, DefaultParameterValue(false)] ref bool Transparent);
        /// <summary>
        /// HorizShift is a short but VerticalShift is an int. The two get_GraphTitle*Shift
        /// accessors return float, so values sent through this method are narrower than what the
        /// properties can hold.
        /// </summary>
        [DispId(0x60030093)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GraphTitleStyle([In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string Title, [In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string Font, [In, Out, Optional, DefaultParameterValue(-1)] ref int FontColor, [In, Out, Optional, DefaultParameterValue((short)0)] ref short HorizShift, [In, Out, Optional, DefaultParameterValue(0)] ref int VerticalShift, [In, Out, Optional, DefaultParameterValue(true)] ref bool Show);
        /// <summary>
        /// LeftPercent and TopPercent are floats defaulting to -1f. Show defaults to true, so a
        /// call that omits it makes the legend visible.
        /// </summary>
        [DispId(0x60030094)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LegendTableStyle([In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string Font, [In, Out, Optional, DefaultParameterValue(-1)] ref int FontColor, [In, Out, Optional, DefaultParameterValue(-1f)] ref float LeftPercent, [In, Out, Optional, DefaultParameterValue(-1f)] ref float TopPercent, [In, Out, Optional, DefaultParameterValue(-1)] ref int EdgeColor, [In, Out, Optional, DefaultParameterValue((short)(-1))] ref short EdgeThickness, [In, Out, Optional, DefaultParameterValue(-1)] ref int Color1, [In, Out, Optional, DefaultParameterValue(-1)] ref int Color2, [In, Out, Optional, DefaultParameterValue((short)(-1))] ref short GradientAngle, [In, Out, Optional, DefaultParameterValue(-1f)] ref float gShift, [In, Out, Optional, DefaultParameterValue((short)1)] ref short gStyle, [In, Out, Optional, DefaultParameterValue(false)] ref bool Transparent, [In, Out, Optional, DefaultParameterValue(true)] ref bool Show);
        /// <summary>
        /// Symbol defaults to -3, unlike the -1 used elsewhere. TextFont and ErrorBarColor have no
        /// DefaultParameterValue, so when omitted the caller passes the type defaults, null for the
        /// string and 0 for ErrorBarColor. ShowErrorBar defaults to true.
        /// </summary>
        [DispId(0x60030095)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SymbolStyle([In, Out, Optional, DefaultParameterValue((short)(-3))] ref short Symbol, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Size, [In, Out, Optional, DefaultParameterValue(-1)] ref int Color1, [In, Out, Optional, DefaultParameterValue(-1)] ref int Color2, [In, Out, Optional, DefaultParameterValue((short)(-1))] ref short EdgeThickness, [In, Out, Optional, DefaultParameterValue(false)] ref bool Bar3D, [In, Out, Optional, DefaultParameterValue(0f)] ref float BarOffset, [In, Out, Optional, DefaultParameterValue(false)] ref bool BarShadow, [In, Out, Optional, DefaultParameterValue(false)] ref bool Stacked, [In, Out, Optional, DefaultParameterValue(false)] ref bool BarBase, [In, Out, Optional, DefaultParameterValue(0.0)] ref double BarBaseValue, [In, Out, Optional, DefaultParameterValue(true)] ref bool ShowErrorBar, [In, Out, Optional, MarshalAs(UnmanagedType.BStr)] ref string TextFont, [In, Out, Optional] ref int ErrorBarColor);
        /// <summary>
        /// Thickness and Style both default to 1 rather than -1, so omitting them always sends 1.
        /// </summary>
        [DispId(0x60030096)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DataLine([In, Out, Optional, DefaultParameterValue(-1)] ref int Color, [In, Out, Optional, DefaultParameterValue((short)1)] ref short Thickness, [In, Out, Optional, DefaultParameterValue((short)1)] ref short Style);
        /// <summary>
        /// All five arguments are outputs filled by the control. gAngle is a float here, while the
        /// GradientAngle setters elsewhere take a short.
        /// </summary>
        [DispId(0x60030097)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetGradient([In, Out] ref int EcColor1, [In, Out] ref int EcColor2, [In, Out] ref float gAngle, [In, Out] ref float gShift, [In, Out] ref short gStyle);
        /// <summary>
        /// Fills a single colour, where GetGradient fills two colours plus angle, shift and style.
        /// C# requires the variable to be assigned before it is passed by ref, and because the
        /// parameter is [In, Out] that value is sent to the control as well.
        /// </summary>
        [DispId(0x60030098)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetColor([In, Out] ref int EcColor1);
        /// <summary>
        /// The data-set index is a short. Which graph it applies to depends on the graph selected
        /// at the time of the call.
        /// </summary>
        [DispId(0x6003009a)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetSelectedData([In, Out] ref short DataIndex);
        /// <summary>
        /// Reads back the same short index that SetSelectedData takes. It is returned through the
        /// ref argument, unlike GetSelectedGraph, which returns its short directly.
        /// </summary>
        [DispId(0x6003009b)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetSelectedData([In, Out] ref short DataIndex);
        /// <summary>
        /// Returns a short result and updates Index in place. Index defaults to 1, not 0, which
        /// suggests axis indices start at 1 for this call.
        /// </summary>
        [DispId(0x6003009c)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        short SelectXaxis([In, Out, Optional, DefaultParameterValue((short)1)] ref short Index);
        /// <summary>
        /// Same shape as SelectXaxis: a short result, plus an Index defaulting to 1 that the
        /// control may overwrite. If the value sent matters later, keep a copy before the call.
        /// </summary>
        [DispId(0x6003009d)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        short SelectYaxis([In, Out, Optional, DefaultParameterValue((short)1)] ref short Index);
        /// <summary>
        /// Unlike SetSelectedGraph and SetSelectedData, which return void, this setter returns a
        /// short. AxisIndex has no default, so it must always be supplied.
        /// </summary>
        [DispId(0x6003009e)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        short SetSelectedAxis([In, Out] ref short AxisIndex);
        /// <summary>
        /// XY is both input and output, and the return value is a separate short.
        /// </summary>
        [DispId(0x6003009f)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        short GetSelectedAxisIndex([In, Out] ref short XY);
        /// <summary>
        /// A method, not a property. No get_/set_ pair exists for the graph title; the title is
        /// written only through GraphTitleStyle's Title argument. The returned BSTR becomes a new
        /// managed string on each call.
        /// </summary>
        [DispId(0x600300a0)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GraphTitle();
        /// <summary>
        /// AxisNames is passed as a SAFEARRAY through ref Array. The control may replace the array,
        /// and the caller must read NumAxes rather than the array length to know how many entries
        /// are valid. The same applies to GetDataSetNames and GetGraphNames.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x600300a1)]
        void GetAxisNames([In, Out] ref Array AxisNames, [In, Out] ref short NumAxes);
        /// <summary>
        /// Same array-plus-short-count shape as GetAxisNames. The Array parameter is non-generic,
        /// so read elements with GetValue and convert them. Start from GetLowerBound(0), because a
        /// SAFEARRAY coming from COM can have a lower bound other than zero.
        /// </summary>
        [DispId(0x600300a2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetDataSetNames([In, Out] ref Array DataSetNames, [In, Out] ref short NumDataSets);
        /// <summary>
        /// Read-only short with no setter. Changing the current graph goes through
        /// SetSelectedGraph, and GetSelectedGraph returns a value of the same short type.
        /// </summary>
        [DispId(0x68030080)]
        short GraphIndex { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// Read-only BSTR. Each read makes a separate COM call and returns a new managed string.
        /// </summary>
        [DispId(0x6803007f)]
        string Version { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// Comes back as a VARIANT surfaced as object, so the boxed type depends on what the
        /// control stores. An unboxing cast such as (short)value throws InvalidCastException unless
        /// the box holds exactly a short, whereas Convert.ToInt16 accepts any numeric box.
        /// </summary>
        [DispId(0x6803007e)]
        object xAxisIndex { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; }
        /// <summary>
        /// Typed like xAxisIndex. These two indices are the only read-only members typed object;
        /// GraphIndex beside them is a plain short.
        /// </summary>
        [DispId(0x6803007d)]
        object yAxisIndex { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; }
        /// <summary>
        /// Property accessors use DispIds in the 0x6803xxxx range, while methods use 0x6003xxxx.
        /// Each get/set pair shares one DispId, and the SpecialName attribute keeps them as
        /// property accessors. AxisTitle travels as a VARIANT (UnmanagedType.Struct), so any boxed
        /// value is accepted on set and an object comes back on get.
        /// </summary>
        [DispId(0x6803007c)]
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_AxisTitle([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        /// <summary>
        /// Returns whatever VARIANT the control holds, which need not be the boxed type passed to
        /// set_AxisTitle. Comparing through Convert or ToString avoids reference or unboxing
        /// mismatches.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803007c), SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_AxisTitle();
        /// <summary>
        /// Every explicit accessor pair from here to the end declares its setter first, so the
        /// setter takes the lower vtable slot. Swapping the two lines breaks early-bound calls even
        /// though both keep the same DispId. The bool crosses as a VARIANT_BOOL.
        /// </summary>
        [DispId(0x6803007b)]
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_AxisGridMajor([In, Out] ref bool p0);
        /// <summary>
        /// A plain return value, not a ref argument, so the getter's result needs no local variable
        /// in C#.
        /// </summary>
        [SpecialName, DispId(0x6803007b), MethodImpl(MethodImplOptions.InternalCall)]
        bool get_AxisGridMajor();
        /// <summary>
        /// Shares its bool type with AxisGridStyle's MinorGridShow. Writing false here changes only
        /// this flag, whereas a later AxisGridStyle call that omits MinorGridShow sends true for
        /// it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803007a)]
        void set_AxisGridMinor([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803007a), SpecialName]
        bool get_AxisGridMinor();
        /// <summary>
        /// Float, like AxisTickStyle's Length. The -1f there is only that method's default; this
        /// setter sends exactly the value it receives.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030079)]
        void set_AxisTickLength([In, Out] ref float p0);
        [DispId(0x68030079), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        float get_AxisTickLength();
        /// <summary>
        /// BothEnds, Inside and Outside match AxisTickStyle's bool parameters by type. Setting them
        /// one at a time sidesteps the method's defaults, which always send Inside=true,
        /// Outside=false and BothEnds=true.
        /// </summary>
        [DispId(0x68030078), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_AxisTicksBothEnds([In, Out] ref bool p0);
        [SpecialName, DispId(0x68030078), MethodImpl(MethodImplOptions.InternalCall)]
        bool get_AxisTicksBothEnds();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030077)]
        void set_AxisTicksInside([In, Out] ref bool p0);
        [DispId(0x68030077), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        bool get_AxisTicksInside();
        /// <summary>
        /// Outside is the only tick flag whose method default is false, so it is the one
        /// AxisTickStyle clears when the flag is omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030076)]
        void set_AxisTicksOutside([In, Out] ref bool p0);
        [DispId(0x68030076), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        bool get_AxisTicksOutside();
        /// <summary>
        /// Tick thickness is a byte here, but AxisTickStyle takes a short Thickness. Values above
        /// 255 cannot be set through this property.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030075), SpecialName]
        void set_AxisTickThickness([In, Out] ref byte p0);
        /// <summary>
        /// Returns a byte, so reads fall in 0 to 255 even if a larger short was sent through
        /// AxisTickStyle's Thickness.
        /// </summary>
        [DispId(0x68030075), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        byte get_AxisTickThickness();
        /// <summary>
        /// Int colour, the same type as AxisGridStyle's MajorGridColor. The interface applies no
        /// colour conversion, so the int crosses unchanged.
        /// </summary>
        [SpecialName, DispId(0x68030074), MethodImpl(MethodImplOptions.InternalCall)]
        void set_AxisMajGridColor([In, Out] ref int p0);
        [SpecialName, DispId(0x68030074), MethodImpl(MethodImplOptions.InternalCall)]
        int get_AxisMajGridColor();
        /// <summary>
        /// Minor-grid counterpart of AxisMajGridColor, with the same int type as AxisGridStyle's
        /// MinorGridColor.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030073)]
        void set_AxisMinGridColor([In, Out] ref int p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030073)]
        int get_AxisMinGridColor();
        /// <summary>
        /// Int, like AxisStyle's LineColor. AxisStyle cannot change only the colour, because it
        /// always sends its three booleans as well; this setter changes the colour alone.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030072)]
        void set_AxisColor([In, Out] ref int p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030072), SpecialName]
        int get_AxisColor();
        /// <summary>
        /// The property takes a byte while AxisStyle's LineThickness is a short, so the two ranges
        /// differ.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030071)]
        void set_AxisThickness([In, Out] ref byte p0);
        /// <summary>
        /// A byte read, so a LineThickness above 255 sent through AxisStyle cannot be reported
        /// faithfully here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030071), SpecialName]
        byte get_AxisThickness();
        /// <summary>
        /// BSTR font text with no format fixed by the interface. AxisLabelStyle's Font carries the
        /// same kind of value and defaults to an empty string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030070), SpecialName]
        void set_AxisLabelFont([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030070), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AxisLabelFont();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803006f), SpecialName]
        void set_AxisLabelColor([In, Out] ref int p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803006f), SpecialName]
        int get_AxisLabelColor();
        /// <summary>
        /// Short, and AxisLabelStyle has no parameter of this name. That method takes a float
        /// LabelAngle instead.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803006e)]
        void set_AxisLabelsHoriz([In, Out] ref short p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803006e)]
        short get_AxisLabelsHoriz();
        /// <summary>
        /// Float, while AxisLabelStyle's Shift is an int. A fractional shift such as 1.5f can only
        /// be sent through this setter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803006d)]
        void set_AxisLabelShift([In, Out] ref float p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803006d), SpecialName]
        float get_AxisLabelShift();
        /// <summary>
        /// Bool, like AxisLabelStyle's Show, which defaults to true. This is the one way here to
        /// change label visibility without also resending font, colour, shift and angle.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803006c)]
        void set_AxisShowLabels([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803006c), SpecialName]
        bool get_AxisShowLabels();
        /// <summary>
        /// BSTR matching AxisTitleStyle's Font, which defaults to an empty string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803006b)]
        void set_AxisTitleFont([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [DispId(0x6803006b), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AxisTitleFont();
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803006a)]
        void set_AxisTitleColor([In, Out] ref int p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803006a), SpecialName]
        int get_AxisTitleColor();
        /// <summary>
        /// Float, whereas AxisTitleStyle's Shift is an int defaulting to -1. A value such as 2.5f
        /// fits only here.
        /// </summary>
        [SpecialName, DispId(0x68030069), MethodImpl(MethodImplOptions.InternalCall)]
        void set_AxisTitleShift([In, Out] ref float p0);
        [DispId(0x68030069), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        float get_AxisTitleShift();
        [SpecialName, DispId(0x68030068), MethodImpl(MethodImplOptions.InternalCall)]
        void set_AxisShowTitle([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030068), SpecialName]
        bool get_AxisShowTitle();
        /// <summary>
        /// Bool matching AxisStyle's FarSide, and it can be set without resending LogScale and
        /// Reverse.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030067)]
        void set_AxisFarSide([In, Out] ref bool p0);
        [DispId(0x68030067), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        bool get_AxisFarSide();
        /// <summary>
        /// No style method has a parameter for hiding an axis, so this pair is the only entry point
        /// for it.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030066)]
        void set_AxisHide([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030066), SpecialName]
        bool get_AxisHide();
        /// <summary>
        /// Double, the same type as AxisScaleStyle's Value1, GetAxisRange's a1 and NewXAxis's a1,
        /// so values move between them without conversion.
        /// </summary>
        [SpecialName, DispId(0x68030065), MethodImpl(MethodImplOptions.InternalCall)]
        void set_AxisValue1([In, Out] ref double p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030065)]
        double get_AxisValue1();
        /// <summary>
        /// Second value of the same double pair, matching Value2, a2 and y2 in the methods above
        /// and below.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030064)]
        void set_AxisValue2([In, Out] ref double p0);
        [SpecialName, DispId(0x68030064), MethodImpl(MethodImplOptions.InternalCall)]
        double get_AxisValue2();
        /// <summary>
        /// AxisScale is a byte, while AxisScaleStyle's ScaleStyle is a short defaulting to -1. That
        /// default cannot be represented in this property.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030063)]
        void set_AxisScale([In, Out] ref byte p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030063), SpecialName]
        byte get_AxisScale();
        /// <summary>
        /// Bool matching AxisStyle's LogScale. AxisStyle sends LogScale on every call, so a later
        /// AxisStyle call can overwrite what was set here.
        /// </summary>
        [DispId(0x68030062), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_AxisLog([In, Out] ref bool p0);
        [SpecialName, DispId(0x68030062), MethodImpl(MethodImplOptions.InternalCall)]
        bool get_AxisLog();
        /// <summary>
        /// Bool matching AxisStyle's Reverse, with the same overwrite exposure as AxisLog.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030061), SpecialName]
        void set_AxisReverse([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030061), SpecialName]
        bool get_AxisReverse();
        /// <summary>
        /// BSTR matching AxisScaleStyle's TextLabels, which defaults to an empty string when
        /// omitted there.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030060), SpecialName]
        void set_AxisTextLabels([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030060), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AxisTextLabels();
        /// <summary>
        /// Short, like AxisScaleStyle's MajorDivs. Counts above 32767 do not fit: an unchecked
        /// (short)40000 in C# becomes -25536.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803005f), SpecialName]
        void set_AxisMajorDivs([In, Out] ref short p0);
        [DispId(0x6803005f), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        short get_AxisMajorDivs();
        /// <summary>
        /// Short, paired with AxisScaleStyle's MinorDivs, which also sends 0 when omitted.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803005e)]
        void set_AxisMinorDivs([In, Out] ref short p0);
        [DispId(0x6803005e), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        short get_AxisMinorDivs();
        /// <summary>
        /// Short with no counterpart parameter in any style method.
        /// </summary>
        [DispId(0x6803005d), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_AxisDP([In, Out] ref short p0);
        [DispId(0x6803005d), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        short get_AxisDP();
        /// <summary>
        /// Bool matching LegendTableStyle's Show. That method sends true when Show is omitted,
        /// which can undo false written here.
        /// </summary>
        [SpecialName, DispId(0x6803005c), MethodImpl(MethodImplOptions.InternalCall)]
        void set_LegendShow([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803005c), SpecialName]
        bool get_LegendShow();
        [DispId(0x6803005b), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_LegendInFront([In, Out] ref bool p0);
        [DispId(0x6803005b), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        bool get_LegendInFront();
        /// <summary>
        /// Legend dragging has its own flag, separate from GraphAllowDragging further down; the
        /// interface does not link the two.
        /// </summary>
        [DispId(0x6803005a), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_LegendDragging([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803005a), SpecialName]
        bool get_LegendDragging();
        /// <summary>
        /// Bool with no counterpart in any style method.
        /// </summary>
        [SpecialName, DispId(0x68030059), MethodImpl(MethodImplOptions.InternalCall)]
        void set_ShowDataID([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030059), SpecialName]
        bool get_ShowDataID();
        /// <summary>
        /// Int colour matching LegendTableStyle's FontColor.
        /// </summary>
        [DispId(0x68030058), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_LegendFontColor([In, Out] ref int p0);
        [DispId(0x68030058), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        int get_LegendFontColor();
        /// <summary>
        /// BSTR matching LegendTableStyle's Font.
        /// </summary>
        [DispId(0x68030057), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_LegendFont([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [SpecialName, DispId(0x68030057), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_LegendFont();
        /// <summary>
        /// With LegendTableColor2, LegendGradient, LegendGshift, LegendGStyle and
        /// LegendTransparent, this forms the property view of LegendTableStyle's run from Color1 to
        /// Transparent.
        /// </summary>
        [DispId(0x68030056), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_LegendTableColor1([In, Out] ref int p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030056)]
        int get_LegendTableColor1();
        [DispId(0x68030055), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_LegendTableColor2([In, Out] ref int p0);
        [DispId(0x68030055), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        int get_LegendTableColor2();
        /// <summary>
        /// Short, like LegendTableStyle's GradientAngle, so an angle of 45 crosses exactly.
        /// GetGradient reports its angle as a float.
        /// </summary>
        [DispId(0x68030054), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_LegendGradient([In, Out] ref short p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030054)]
        short get_LegendGradient();
        [SpecialName, DispId(0x68030053), MethodImpl(MethodImplOptions.InternalCall)]
        void set_LegendGshift([In, Out] ref float p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030053), SpecialName]
        float get_LegendGshift();
        /// <summary>
        /// The G-style properties are float here, but gStyle is a short in the style methods and
        /// GetGradient. A fractional value set here has no counterpart in those calls.
        /// </summary>
        [SpecialName, DispId(0x68030052), MethodImpl(MethodImplOptions.InternalCall)]
        void set_LegendGStyle([In, Out] ref float p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030052)]
        float get_LegendGStyle();
        /// <summary>
        /// Int colour matching LegendTableStyle's EdgeColor.
        /// </summary>
        [SpecialName, DispId(0x68030051), MethodImpl(MethodImplOptions.InternalCall)]
        void set_LegendEdgeColor([In, Out] ref int p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030051), SpecialName]
        int get_LegendEdgeColor();
        /// <summary>
        /// LegendEdgeThickness is an int, while the EdgeThickness parameter of LegendTableStyle is
        /// a short.
        /// </summary>
        [DispId(0x68030050), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_LegendEdgeThickness([In, Out] ref int p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030050)]
        int get_LegendEdgeThickness();
        /// <summary>
        /// The Transparent properties are int for the legend, border, plot area and page, even
        /// though the style methods pass bool. Compare against zero rather than assuming the value
        /// is 1.
        /// </summary>
        [DispId(0x6803004f), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_LegendTransparent([In, Out] ref int p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803004f)]
        int get_LegendTransparent();
        /// <summary>
        /// Float, like LegendTableStyle's LeftPercent. The -1f default applies only when that
        /// method is called without it; this setter sends its value as given.
        /// </summary>
        [SpecialName, DispId(0x6803004e), MethodImpl(MethodImplOptions.InternalCall)]
        void set_LegendTableLeft([In, Out] ref float p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803004e), SpecialName]
        float get_LegendTableLeft();
        /// <summary>
        /// Float matching TopPercent, with the same default rule as LegendTableLeft.
        /// </summary>
        [SpecialName, DispId(0x6803004d), MethodImpl(MethodImplOptions.InternalCall)]
        void set_LegendTableTop([In, Out] ref float p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803004d)]
        float get_LegendTableTop();
        /// <summary>
        /// Bool with no counterpart in any method's parameters.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803004c)]
        void set_GraphInclude([In, Out] ref bool p0);
        [SpecialName, DispId(0x6803004c), MethodImpl(MethodImplOptions.InternalCall)]
        bool get_GraphInclude();
        /// <summary>
        /// Bool matching GraphTitleStyle's Show. GraphTitleStyle sends true when Show is omitted,
        /// so it can undo false written here.
        /// </summary>
        [DispId(0x6803004b), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_GraphShowTitle([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803004b), SpecialName]
        bool get_GraphShowTitle();
        [DispId(0x6803004a), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_GraphAllowZoom([In, Out] ref bool p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803004a)]
        bool get_GraphAllowZoom();
        /// <summary>
        /// Same bool type as SetShowXYcoords' TF, but a separate entry point with its own DispId;
        /// nothing in the interface ties the two together.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030049), SpecialName]
        void set_GraphShowXY([In, Out] ref bool p0);
        [SpecialName, DispId(0x68030049), MethodImpl(MethodImplOptions.InternalCall)]
        bool get_GraphShowXY();
        [SpecialName, DispId(0x68030048), MethodImpl(MethodImplOptions.InternalCall)]
        void set_GraphAllowDragging([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030048), SpecialName]
        bool get_GraphAllowDragging();
        /// <summary>
        /// Int colour matching GraphTitleStyle's FontColor.
        /// </summary>
        [DispId(0x68030047), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_GraphTitleColor([In, Out] ref int p0);
        [DispId(0x68030047), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        int get_GraphTitleColor();
        /// <summary>
        /// BSTR matching GraphTitleStyle's Font.
        /// </summary>
        [SpecialName, DispId(0x68030046), MethodImpl(MethodImplOptions.InternalCall)]
        void set_GraphTitleFont([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030046), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_GraphTitleFont();
        /// <summary>
        /// Writing 2.5f here keeps the fraction, while GraphTitleStyle's int VerticalShift can only
        /// send a whole number such as 2 or 3.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030045)]
        void set_GraphTitleVShift([In, Out] ref float p0);
        [DispId(0x68030045), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        float get_GraphTitleVShift();
        /// <summary>
        /// Horizontal counterpart of GraphTitleVShift. GraphTitleStyle's HorizShift is a short, so
        /// only values from -32768 to 32767 reach it that way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030044), SpecialName]
        void set_GraphTitleHShift([In, Out] ref float p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030044)]
        float get_GraphTitleHShift();
        /// <summary>
        /// BorderColor1, BorderColor2, BorderGradient, BorderGShift, BorderGStyle and
        /// BorderTransparent repeat BorderStyle's first six parameters one at a time.
        /// </summary>
        [DispId(0x68030043), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_BorderColor1([In, Out] ref int p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030043), SpecialName]
        int get_BorderColor1();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030042)]
        void set_BorderColor2([In, Out] ref int p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030042), SpecialName]
        int get_BorderColor2();
        /// <summary>
        /// Short, like BorderStyle's GradientAngle.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030041)]
        void set_BorderGradient([In, Out] ref short p0);
        [SpecialName, DispId(0x68030041), MethodImpl(MethodImplOptions.InternalCall)]
        short get_BorderGradient();
        [DispId(0x68030040), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_BorderGShift([In, Out] ref float p0);
        [SpecialName, DispId(0x68030040), MethodImpl(MethodImplOptions.InternalCall)]
        float get_BorderGShift();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803003f)]
        void set_BorderGStyle([In, Out] ref float p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803003f)]
        float get_BorderGStyle();
        /// <summary>
        /// BorderStyle has no edge colour or thickness parameter, so this pair and
        /// BorderEdgeThickness are the only way to set the border edge.
        /// </summary>
        [DispId(0x6803003e), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_BorderEdgeColor([In, Out] ref int p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803003e)]
        int get_BorderEdgeColor();
        /// <summary>
        /// Short, while LegendEdgeThickness is an int and DataSymbolEdgeThickness a byte. Edge
        /// thickness values therefore have three different widths across the interface.
        /// </summary>
        [DispId(0x6803003d), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_BorderEdgeThickness([In, Out] ref short p0);
        [DispId(0x6803003d), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        short get_BorderEdgeThickness();
        [DispId(0x6803003c), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_BorderTransparent([In, Out] ref int p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803003c)]
        int get_BorderTransparent();
        /// <summary>
        /// PlotAreaColor1 to PlotAreaTransparent repeat PlotAreaColors' six parameters, in the same
        /// order as their DispIds count down.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803003b)]
        void set_PlotAreaColor1([In, Out] ref int p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803003b)]
        int get_PlotAreaColor1();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803003a)]
        void set_PlotAreaColor2([In, Out] ref int p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803003a)]
        int get_PlotAreaColor2();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030039), SpecialName]
        void set_PlotAreaGradient([In, Out] ref short p0);
        [DispId(0x68030039), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        short get_PlotAreaGradient();
        [DispId(0x68030038), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_PlotAreaGShift([In, Out] ref float p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030038)]
        float get_PlotAreaGShift();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030037)]
        void set_PlotAreaGStyle([In, Out] ref float p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030037), SpecialName]
        float get_PlotAreaGStyle();
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030036)]
        void set_PlotAreaTransparent([In, Out] ref int p0);
        [DispId(0x68030036), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        int get_PlotAreaTransparent();
        /// <summary>
        /// PageColor1 to PageTransparent repeat PageColors' six parameters. The edge pairs that
        /// follow have no parameter in PageColors.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030035), SpecialName]
        void set_PageColor1([In, Out] ref int p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030035), SpecialName]
        int get_PageColor1();
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030034)]
        void set_PageColor2([In, Out] ref int p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030034)]
        int get_PageColor2();
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030033)]
        void set_PageGradient([In, Out] ref short p0);
        [SpecialName, DispId(0x68030033), MethodImpl(MethodImplOptions.InternalCall)]
        short get_PageGradient();
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030032)]
        void set_PageGShift([In, Out] ref float p0);
        [DispId(0x68030032), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        float get_PageGShift();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030031), SpecialName]
        void set_PageGStyle([In, Out] ref float p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030031), SpecialName]
        float get_PageGStyle();
        [DispId(0x68030030), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_PageEdgeColor([In, Out] ref int p0);
        [SpecialName, DispId(0x68030030), MethodImpl(MethodImplOptions.InternalCall)]
        int get_PageEdgeColor();
        /// <summary>
        /// Short, matching BorderEdgeThickness rather than the int LegendEdgeThickness.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803002f)]
        void set_PageEdgeThickness([In, Out] ref short p0);
        [SpecialName, DispId(0x6803002f), MethodImpl(MethodImplOptions.InternalCall)]
        short get_PageEdgeThickness();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803002e), SpecialName]
        void set_PageTransparent([In, Out] ref int p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803002e)]
        int get_PageTransparent();
        /// <summary>
        /// BSTR. Outside this pair, data-set legend text is supplied only through NewDataSet's
        /// required Legend argument.
        /// </summary>
        [DispId(0x6803002d), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_DataLegend([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [SpecialName, DispId(0x6803002d), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_DataLegend();
        /// <summary>
        /// Bool, like NewDataSet's InLegendTable, which defaults to true when a data set is
        /// created.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803002c), SpecialName]
        void set_DataInLegendTable([In, Out] ref bool p0);
        [SpecialName, DispId(0x6803002c), MethodImpl(MethodImplOptions.InternalCall)]
        bool get_DataInLegendTable();
        /// <summary>
        /// Short, like SymbolStyle's Symbol, whose method default is -3. This setter has no default
        /// and sends exactly the value given.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803002b)]
        void set_DataSymbol([In, Out] ref short p0);
        [DispId(0x6803002b), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        short get_DataSymbol();
        /// <summary>
        /// Float matching SymbolStyle's Size, which defaults to -1f only in that method.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803002a)]
        void set_DataSymbolSize([In, Out] ref float p0);
        [DispId(0x6803002a), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        float get_DataSymbolSize();
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030029)]
        void set_DataSymbolColor([In, Out] ref int p0);
        [DispId(0x68030029), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        int get_DataSymbolColor();
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030028)]
        void set_DataSymbolEdgeColor([In, Out] ref int p0);
        [DispId(0x68030028), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        int get_DataSymbolEdgeColor();
        /// <summary>
        /// A byte, while SymbolStyle's EdgeThickness is a short defaulting to -1. That -1 cannot be
        /// sent here: an unchecked (byte)(-1) in C# becomes 255.
        /// </summary>
        [SpecialName, DispId(0x68030027), MethodImpl(MethodImplOptions.InternalCall)]
        void set_DataSymbolEdgeThickness([In, Out] ref byte p0);
        [SpecialName, DispId(0x68030027), MethodImpl(MethodImplOptions.InternalCall)]
        byte get_DataSymbolEdgeThickness();
        /// <summary>
        /// Short matching DataLine's Style. DataLine sends 1 when Style is omitted, which can
        /// overwrite what was set here.
        /// </summary>
        [DispId(0x68030026), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_DataLineStyle([In, Out] ref short p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030026)]
        short get_DataLineStyle();
        /// <summary>
        /// Int colour matching DataLine's Color.
        /// </summary>
        [DispId(0x68030025), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_DataLineColor([In, Out] ref int p0);
        [DispId(0x68030025), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        int get_DataLineColor();
        /// <summary>
        /// A byte, while DataLine's Thickness is a short, so thickness values above 255 can only be
        /// sent through DataLine.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030024)]
        void set_DataLineThickness([In, Out] ref byte p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030024)]
        byte get_DataLineThickness();
        /// <summary>
        /// Bool, unlike the int Transparent pairs for the legend, border, plot area and page.
        /// </summary>
        [DispId(0x68030023), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_DataTransparent([In, Out] ref bool p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030023)]
        bool get_DataTransparent();
        [DispId(0x68030022), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_DataHide([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030022)]
        bool get_DataHide();
        /// <summary>
        /// BSTR. AddMathFunc takes the same kind of text with a double range, and MathFuncX1 and
        /// MathFuncX2 have that range's double type.
        /// </summary>
        [SpecialName, DispId(0x68030021), MethodImpl(MethodImplOptions.InternalCall)]
        void set_MathFunc([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030021)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_MathFunc();
        [SpecialName, DispId(0x68030020), MethodImpl(MethodImplOptions.InternalCall)]
        void set_MathFuncX1([In, Out] ref double p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030020)]
        double get_MathFuncX1();
        [DispId(0x6803001f), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_MathFuncX2([In, Out] ref double p0);
        [DispId(0x6803001f), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        double get_MathFuncX2();
        /// <summary>
        /// SymbolStyle sets BarShadow but has no shadow colour parameter, so this pair is the only
        /// entry point for that colour.
        /// </summary>
        [DispId(0x6803001e), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_BarShadowColor([In, Out] ref int p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803001e)]
        int get_BarShadowColor();
        [DispId(0x6803001d), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_BarShadow([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803001d), SpecialName]
        bool get_BarShadow();
        /// <summary>
        /// No style method takes a horizontal-bar flag.
        /// </summary>
        [DispId(0x6803001c), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_BarHoriz([In, Out] ref bool p0);
        [SpecialName, DispId(0x6803001c), MethodImpl(MethodImplOptions.InternalCall)]
        bool get_BarHoriz();
        /// <summary>
        /// Bool matching SymbolStyle's Bar3D, which that method sends as false when omitted.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803001b)]
        void set_Bar3D([In, Out] ref bool p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803001b)]
        bool get_Bar3D();
        /// <summary>
        /// Bool matching SymbolStyle's Stacked, also sent as false when omitted there.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803001a)]
        void set_BarStacked([In, Out] ref bool p0);
        [DispId(0x6803001a), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        bool get_BarStacked();
        /// <summary>
        /// BarBase and BarBaseValue match SymbolStyle's BarBase bool and BarBaseValue double, whose
        /// method defaults are false and 0.0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030019), SpecialName]
        void set_BarBase([In, Out] ref bool p0);
        [DispId(0x68030019), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        bool get_BarBase();
        [SpecialName, DispId(0x68030018), MethodImpl(MethodImplOptions.InternalCall)]
        void set_BarBaseValue([In, Out] ref double p0);
        [DispId(0x68030018), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        double get_BarBaseValue();
        /// <summary>
        /// Float matching SymbolStyle's BarOffset, which defaults to 0f in that method.
        /// </summary>
        [SpecialName, DispId(0x68030017), MethodImpl(MethodImplOptions.InternalCall)]
        void set_BarOffset([In, Out] ref float p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030017)]
        float get_BarOffset();
        /// <summary>
        /// Bool matching SymbolStyle's ShowErrorBar, which defaults to true there.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030016)]
        void set_ShowErrorBar([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030016)]
        bool get_ShowErrorBar();
        /// <summary>
        /// Int colour. A value set here is sent exactly, whereas SymbolStyle sends its type default
        /// for ErrorBarColor whenever the argument is omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030015), SpecialName]
        void set_ErrorBarColor([In, Out] ref int p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030015), SpecialName]
        int get_ErrorBarColor();
        /// <summary>
        /// BSTR. AddText passes the same text together with every other DataText* value in one
        /// call.
        /// </summary>
        [SpecialName, DispId(0x68030014), MethodImpl(MethodImplOptions.InternalCall)]
        void set_DataText([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030014)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_DataText();
        /// <summary>
        /// DataTextX and DataTextY are doubles, the same types as AddText's TextX and TextY.
        /// </summary>
        [DispId(0x68030013), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_DataTextX([In, Out] ref double p0);
        [DispId(0x68030013), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        double get_DataTextX();
        [DispId(0x68030012), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_DataTextY([In, Out] ref double p0);
        [DispId(0x68030012), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        double get_DataTextY();
        /// <summary>
        /// The orientation is a byte, matching the TextOri parameter of AddText.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030011)]
        void set_DataTextOri([In, Out] ref byte p0);
        [DispId(0x68030011), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        byte get_DataTextOri();
        /// <summary>
        /// BSTR matching AddText's TextFont.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030010), SpecialName]
        void set_DataTextFont([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [SpecialName, DispId(0x68030010), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_DataTextFont();
        /// <summary>
        /// Int colour matching AddText's TextColor.
        /// </summary>
        [SpecialName, DispId(0x6803000f), MethodImpl(MethodImplOptions.InternalCall)]
        void set_DataTextColor([In, Out] ref int p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803000f), SpecialName]
        int get_DataTextColor();
        /// <summary>
        /// DataTextAngle is a short, while AxisLabelStyle's LabelAngle is a float.
        /// </summary>
        [DispId(0x6803000e), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_DataTextAngle([In, Out] ref short p0);
        [DispId(0x6803000e), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        short get_DataTextAngle();
        /// <summary>
        /// Bool matching AddText's TextPercent.
        /// </summary>
        [DispId(0x6803000d), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_DataTextPercent([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803000d), SpecialName]
        bool get_DataTextPercent();
        /// <summary>
        /// The four Plot*Margin pairs are floats with no style-method counterpart. They are
        /// declared Left, Bottom, Top, Right, and that order is their vtable order.
        /// </summary>
        [DispId(0x6803000c), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_PlotLeftMargin([In, Out] ref float p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803000c), SpecialName]
        float get_PlotLeftMargin();
        [DispId(0x6803000b), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_PlotBottomMargin([In, Out] ref float p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803000b)]
        float get_PlotBottomMargin();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803000a), SpecialName]
        void set_PlotTopMargin([In, Out] ref float p0);
        [SpecialName, DispId(0x6803000a), MethodImpl(MethodImplOptions.InternalCall)]
        float get_PlotTopMargin();
        [DispId(0x68030009), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_PlotRightMargin([In, Out] ref float p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030009)]
        float get_PlotRightMargin();
        /// <summary>
        /// Bool with no counterpart among GraphPosition's parameters.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030008)]
        void set_GraphWholePage([In, Out] ref bool p0);
        [DispId(0x68030008), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        bool get_GraphWholePage();
        /// <summary>
        /// GraphLeft, GraphTop, GraphWidth and GraphHeight follow GraphPosition's float types and
        /// parameter order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030007), SpecialName]
        void set_GraphLeft([In, Out] ref float p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030007), SpecialName]
        float get_GraphLeft();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030006), SpecialName]
        void set_GraphTop([In, Out] ref float p0);
        [DispId(0x68030006), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        float get_GraphTop();
        [DispId(0x68030005), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_GraphWidth([In, Out] ref float p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030005)]
        float get_GraphWidth();
        [DispId(0x68030004), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_GraphHeight([In, Out] ref float p0);
        [DispId(0x68030004), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        float get_GraphHeight();
        /// <summary>
        /// The Border* width pairs are declared Left, Right, Top, Bottom, which differs from the
        /// Left, Top, Right, Bottom order of BorderWidths and BorderStyle.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030003), SpecialName]
        void set_BorderLeft([In, Out] ref float p0);
        [DispId(0x68030003), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        float get_BorderLeft();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030002), SpecialName]
        void set_BorderRight([In, Out] ref float p0);
        [DispId(0x68030002), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        float get_BorderRight();
        [DispId(0x68030001), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_BorderTop([In, Out] ref float p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030001), SpecialName]
        float get_BorderTop();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030000), SpecialName]
        void set_BorderBottom([In, Out] ref float p0);
        [SpecialName, DispId(0x68030000), MethodImpl(MethodImplOptions.InternalCall)]
        float get_BorderBottom();
        /// <summary>
        /// AxisName is required. a1 and a2 default to 0.0, so omitting them sends a zero-width
        /// range.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300a6)]
        void NewXAxis([In, Out, MarshalAs(UnmanagedType.BStr)] ref string AxisName, [In, Out, Optional, DefaultParameterValue(0.0)] ref double a1, [In, Out, Optional, DefaultParameterValue(0.0)] ref double a2);
        /// <summary>
        /// Mirrors NewXAxis, with y1 and y2 in place of a1 and a2. An axis created with only its
        /// name receives 0.0 for both ends.
        /// </summary>
        [DispId(0x600300a7), MethodImpl(MethodImplOptions.InternalCall)]
        void NewYAxis([In, Out, MarshalAs(UnmanagedType.BStr)] ref string AxisName, [In, Out, Optional, DefaultParameterValue(0.0)] ref double y1, [In, Out, Optional, DefaultParameterValue(0.0)] ref double y2);
        /// <summary>
        /// No arguments and no result. A failing HRESULT, for example from clipboard access,
        /// surfaces as an exception.
        /// </summary>
        [DispId(0x600300a8), MethodImpl(MethodImplOptions.InternalCall)]
        void CopyToClipboard();
        /// <summary>
        /// RefreshCurrentGraph, Refresh and RefreshGraphs are separate entry points with separate
        /// DispIds; only RefreshGraphs takes arguments.
        /// </summary>
        [DispId(0x600300a9), MethodImpl(MethodImplOptions.InternalCall)]
        void RefreshCurrentGraph();
        [DispId(0x600300aa), MethodImpl(MethodImplOptions.InternalCall)]
        void Refresh();
        /// <summary>
        /// Same array-plus-short-count shape as GetAxisNames. Here the array parameter is named
        /// GraphTitles and the count comes back in NumGraphs.
        /// </summary>
        [DispId(0x600300ab), MethodImpl(MethodImplOptions.InternalCall)]
        void GetGraphNames([In, Out] ref Array GraphTitles, [In, Out] ref short NumGraphs);
        /// <summary>
        /// X and Y are required. E defaults to 0.0 and DataSet to 0. DataID has no
        /// DefaultParameterValue, so it is passed as null when omitted. Every argument is passed by
        /// ref, so literals need locals in C#.
        /// </summary>
        [DispId(0x600300ae), MethodImpl(MethodImplOptions.InternalCall)]
        void AddDataPoint([In, Out] ref double X, [In, Out] ref double Y, [In, Out, Optional, DefaultParameterValue(0.0)] ref double E, [In, Out, Optional, DefaultParameterValue((short)0)] ref short DataSet, [In, Out, Optional, MarshalAs(UnmanagedType.BStr)] ref string DataID);
        /// <summary>
        /// MathFunc is required. Fromx and Tox default to 0.0, so omitting both sends a zero-width
        /// range, while the MathFuncX1 and MathFuncX2 setters send only what they are given.
        /// </summary>
        [DispId(0x600300af), MethodImpl(MethodImplOptions.InternalCall)]
        void AddMathFunc([In, Out, MarshalAs(UnmanagedType.BStr)] ref string MathFunc, [In, Out, Optional, DefaultParameterValue(0.0)] ref double Fromx, [In, Out, Optional, DefaultParameterValue(0.0)] ref double Tox);
        /// <summary>
        /// Every argument here is required, including the font, colour, angle and percent flag.
        /// This differs from the property-based DataText* members, which can be set one at a time.
        /// </summary>
        [DispId(0x600300b0), MethodImpl(MethodImplOptions.InternalCall)]
        void AddText([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text, [In, Out] ref double TextX, [In, Out] ref double TextY, [In, Out] ref byte TextOri, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string TextFont, [In, Out] ref int TextColor, [In, Out] ref short TextAngle, [In, Out] ref bool TextPercent);
        /// <summary>
        /// InLegendTable defaults to true, so a new data set appears in the legend unless false is
        /// passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300b2)]
        void NewDataSet([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Legend, [In, Out, Optional, DefaultParameterValue(true)] ref bool InLegendTable);
        /// <summary>
        /// Takes the same short type that GetSelectedGraph returns, so a value read from one can be
        /// passed to the other. Because the parameter is by ref, the variable passed may be changed
        /// by the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300b3)]
        void SetSelectedGraph([In, Out] ref short GraphIndex);
        /// <summary>
        /// Returns the index directly instead of through a ref argument, unlike GetSelectedData and
        /// GetSelectedAxisIndex.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300b4)]
        short GetSelectedGraph();
        /// <summary>
        /// All four range values default to 0.0. Only GraphName is required.
        /// </summary>
        [DispId(0x600300b5), MethodImpl(MethodImplOptions.InternalCall)]
        void NewGraph([In, Out, MarshalAs(UnmanagedType.BStr)] ref string GraphName, [In, Out, Optional, DefaultParameterValue(0.0)] ref double x1, [In, Out, Optional, DefaultParameterValue(0.0)] ref double x2, [In, Out, Optional, DefaultParameterValue(0.0)] ref double y1, [In, Out, Optional, DefaultParameterValue(0.0)] ref double y2);
        /// <summary>
        /// TF is a required bool, marshalled as a VARIANT_BOOL. It is separate from the GraphShowXY
        /// property pair.
        /// </summary>
        [DispId(0x600300b7), MethodImpl(MethodImplOptions.InternalCall)]
        void SetShowXYcoords([In, Out] ref bool TF);
        /// <summary>
        /// Both arguments are required and passed by reference. The second name is spelled
        /// LegndOnPic1 and is kept as it stands.
        /// </summary>
        [DispId(0x600300bd), MethodImpl(MethodImplOptions.InternalCall)]
        void RefreshGraphs([In, Out] ref short WhichIndex, [In, Out] ref bool LegndOnPic1);
        /// <summary>
        /// No arguments, and it takes the last vtable slot of this declaration. Its DispId leaves a
        /// gap after RefreshGraphs'; DispIds need not be contiguous, and the gap does not affect
        /// binding.
        /// </summary>
        [DispId(0x600300db), MethodImpl(MethodImplOptions.InternalCall)]
        void Reset();
    }
}
