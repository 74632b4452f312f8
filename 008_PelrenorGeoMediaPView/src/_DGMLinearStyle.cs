/*
 * Declares the COM interface of a linear style, covering line style, colors, widths, fore and back
 * settings, mode and units, plus a read-only style class and type name and a copy method.
 */
using System;
using System.Runtime.InteropServices;


namespace Pelrenor.GeoMedia.PView
{
    /// <summary>
    /// Interface to the <see cref="LinearStyle">LinearStyle</see> Object. Specifies how to render linear 
    /// features in a view.
    /// </summary>
    [Guid("A3745389-E404-11CF-99AF-08003601E42C"), ComImport]
	[TypeLibType((short)4304)]
    public interface _DGMLinearStyle : _DGMStyleBase
    {
        [DispId(1610743808)]

        short StyleClass { get; }

        /// <summary>
        /// The destination is passed by ref as IDispatch, so the copied style comes back through
        /// pNewStyle rather than as a return value.
        /// </summary>
        [DispId(1610743809)]

        void Copy([MarshalAs(UnmanagedType.IDispatch), In, Out] ref object pNewStyle);

        /// <summary>
        /// These members are redeclared with new because a ComImport interface's vtable holds only
        /// the members it declares itself, in declaration order, so reordering or removing any of
        /// them would shift the slots that calls use.
        /// </summary>
        [DispId(1610809344)]

        new short LineStyle { get; [param: In] set; }

        [DispId(1610809346)]

        new int Color { get; [param: In] set; }

        [DispId(1610809348)]

        new double Width { get; [param: In] set; }

        [DispId(1610809350)]

        new short ForeStyle { get; [param: In] set; }

        [DispId(1610809352)]

        new short BackStyle { get; [param: In] set; }

        [DispId(1610809354)]

        new int ForeColor { get; [param: In] set; }

        [DispId(1610809356)]

        new int BackColor { get; [param: In] set; }

        [DispId(1610809358)]

        new double ForeWidth { get; [param: In] set; }

        [DispId(1610809360)]

        new double BackWidth { get; [param: In] set; }

        [DispId(1610809362)]

        new short Mode { get; [param: In] set; }

        [DispId(1610809364)]

        new short StyleUnits { get; [param: In] set; }

        /// <summary>
        /// Type is read-only and is returned as a BSTR.
        /// </summary>
        [DispId(1610809366)]

        new string Type { [return: MarshalAs(UnmanagedType.BStr)] get; }
    }

}
