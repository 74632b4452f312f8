/*
 * Declares the COM interface of a rendering service that draws a geometry with a style, or draws a
 * sample point, line, area, text or any spatial kind for a given style. Alongside the draw methods
 * it offers BeginDraw and EndDraw, plus two helpers that take a style and optional text to get a
 * render offset or to adjust scale and size.
 */
using System;
using System.Runtime.InteropServices;


namespace Pelrenor.GeoMedia.PView
{
    /// <summary>
    /// Interface to <see cref="RenderStyleService">RenderStyleService</see> Object. Renders a geometry and 
    /// style samples.
    /// </summary>
    [Guid("69103C0B-34E8-11d1-980C-0060972D9DB7"), ComImport]
	[TypeLibType((short)4304)]
    public interface _DGMRenderStyleService
    {
        [TypeLibFunc((short)64)]
        [DispId(1610743824)]

        void BeginDraw();

        /// <summary>
        /// Both geometry and style are late-bound IDispatch objects, so their types are not checked
        /// at compile time.
        /// </summary>
        [TypeLibFunc((short)64)]
        [DispId(1610743825)]

        void Draw([MarshalAs(UnmanagedType.IDispatch), In] object pGeometry, [MarshalAs(UnmanagedType.IDispatch), In] object pStyle);

        [TypeLibFunc((short)64)]
        [DispId(1610743826)]

        void DrawSamplePoint([MarshalAs(UnmanagedType.IDispatch), In] object pStyle);

        /// <summary>
        /// The shape argument is an optional VARIANT and may be left out, as are the shape
        /// arguments of the area and any-spatial samples.
        /// </summary>
        [TypeLibFunc((short)64)]
        [DispId(1610743827)]

        void DrawSampleLine([MarshalAs(UnmanagedType.IDispatch), In] object pStyle, [MarshalAs(UnmanagedType.Struct), In, Optional] object enumLinearShape);

        [DispId(1610743828)]
        [TypeLibFunc((short)64)]

        void DrawSampleArea([MarshalAs(UnmanagedType.IDispatch), In] object pStyle, [MarshalAs(UnmanagedType.Struct), In, Optional] object enumAreaShape);

        [TypeLibFunc((short)64)]
        [DispId(1610743829)]

        void DrawSampleAnySpatial([MarshalAs(UnmanagedType.IDispatch), In] object pStyle, [MarshalAs(UnmanagedType.Struct), In, Optional] object enumAreaShape, [MarshalAs(UnmanagedType.Struct), In, Optional] object enumLinearShape);

        /// <summary>
        /// The sample text is an optional VARIANT rather than a string, so it can be omitted.
        /// </summary>
        [TypeLibFunc((short)64)]
        [DispId(1610743830)]

        void DrawSampleText([MarshalAs(UnmanagedType.IDispatch), In] object pStyle, [MarshalAs(UnmanagedType.Struct), In, Optional] object bstrText);

        [TypeLibFunc((short)64)]
        [DispId(1610743831)]

        void EndDraw();

        /// <summary>
        /// The offset comes back as a VARIANT, so callers must cast it to whatever type the COM
        /// object puts in it.
        /// </summary>
        [TypeLibFunc((short)64)]
        [DispId(21)]

        [return: MarshalAs(UnmanagedType.Struct)]
        object GetRenderOffset([MarshalAs(UnmanagedType.IDispatch), In] object pStyle, [MarshalAs(UnmanagedType.Struct), In, Optional] object bstrText);

        /// <summary>
        /// The point mode is passed as a PointModeConstants value, while the text stays an optional
        /// VARIANT.
        /// </summary>
        [DispId(22)]
        [TypeLibFunc((short)64)]

        void AdjustScaleAndSize([MarshalAs(UnmanagedType.IDispatch), In] object pStyle, [In] PointModeConstants enumPointMode, [MarshalAs(UnmanagedType.Struct), In, Optional] object bstrText);
    }

}
