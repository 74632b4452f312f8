using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.Collections;

namespace Pelrenor.GeoMedia.PView
{
	[ComImport]
	[Guid("09713452-9D72-11D5-9283-0000E22B9EF0")]
	[ClassInterface(ClassInterfaceType.None)]
	public class StylePropertiesClass : _StyleProperties, StyleProperties, IEnumerable
	{
		/// <summary>
		/// The virtual method that implements the method implied by the DISPID_NEWENUM DISPID for the default member of the corresponding COM class.
		/// </summary>
		[DispId(-4), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();

		/// <summary>
		/// The virtual method that implements the Add method for the corresponding COM class.
		/// </summary>
		[DispId(2), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern StyleProperty Add([In, MarshalAs(UnmanagedType.BStr)] string bstrName);

		/// <summary>
		/// The virtual method that implements the Delete method for the corresponding COM class.
		/// </summary>
		[DispId(3), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Delete([In, MarshalAs(UnmanagedType.Struct)] object vIndex);

		[DispId(0)]
		public virtual extern StyleProperty this[[In, MarshalAs(UnmanagedType.Struct)] object index] { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
	}
}
namespace Pelrenor.GeoMedia.PView
{
	[Guid("09713477-9D72-11D5-9283-0000E22B9EF0")]
	public abstract class StylePropertyConstants
	{
		/// <summary>
		/// The constant currently has the value "AdjustSpacing"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyAdjustSpacing =  "AdjustSpacing";

		/// <summary>
		/// The constant currently has the value "Alignment"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyAlignment =  "Alignment";

		/// <summary>
		/// The constant currently has the value "Angle"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyAngle =  "Angle";

		/// <summary>
		/// The constant currently has the value "Animated"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyAnimated =  "Animated";

		/// <summary>
		/// The constant currently has the value "BinaryBackgroundColor"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyBinaryBackgroundColor =  "BinaryBackgroundColor";

		/// <summary>
		/// The constant currently has the value "BinaryForegroundColor"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyBinaryForegroundColor =  "BinaryForegroundColor";

		/// <summary>
		/// The constant currently has the value "Brightness"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyBrightness =  "Brightness";

		/// <summary>
		/// The constant currently has the value "CharacterString"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyCharacterString =  "CharacterString";

		/// <summary>
		/// The constant currently has the value "CollectionIndex"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyCollectionIndex =  "CollectionIndex";

		/// <summary>
		/// The constant currently has the value "CollectionRenderOrder"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyCollectionRenderOrder =  "CollectionRenderOrder";

		/// <summary>
		/// The constant currently has the value "Color"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyColor =  "Color";

		/// <summary>
		/// The constant currently has the value "CommonControlProgID"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyCommonControlProgID =  "CommonControlProgID";

		/// <summary>
		/// The constant currently has the value "Contrast"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyContrast =  "Contrast";

		/// <summary>
		/// The constant currently has the value "CustomSequence"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyCustomSequence =  "CustomSequence";

		/// <summary>
		/// The constant currently has the value "DashCap"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyDashCap =  "DashCap";

		/// <summary>
		/// The constant currently has the value "DashOffset"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyDashOffset =  "DashOffset";

		/// <summary>
		/// The constant currently has the value "DefinitionControlProgID"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyDefinitionControlProgID =  "DefinitionControlProgID";

		/// <summary>
		/// The constant currently has the value "Displayable"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyDisplayable =  "Displayable";

		/// <summary>
		/// The constant currently has the value "DisplayAsFootprint"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyDisplayAsFootprint =  "DisplayAsFootprint";

		/// <summary>
		/// The constant currently has the value "EndCap"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyEndCap =  "EndCap";

		/// <summary>
		/// The constant currently has the value "EndingInset"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyEndingInset =  "EndingInset";

		/// <summary>
		/// The constant currently has the value "FillMode"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyFillMode =  "FillMode";

		/// <summary>
		/// The constant currently has the value "FillStyle"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyFillStyle =  "FillStyle";

		/// <summary>
		/// The constant currently has the value "FillType"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyFillType =  "FillType";

		/// <summary>
		/// The constant currently has the value "FontBold"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyFontBold =  "FontBold";

		/// <summary>
		/// The constant currently has the value "FontItalic"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyFontItalic =  "FontItalic";

		/// <summary>
		/// The constant currently has the value "FontName"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyFontName =  "FontName";

		/// <summary>
		/// The constant currently has the value "FontSize"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyFontSize =  "FontSize";

		/// <summary>
		/// The constant currently has the value "FontStrikeout"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyFontStrikeout =  "FontStrikeout";

		/// <summary>
		/// The constant currently has the value "FontUnderline"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyFontUnderline =  "FontUnderline";

		/// <summary>
		/// The constant currently has the value "FrameSpacing"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyFrameSpacing =  "FrameSpacing";

		/// <summary>
		/// The constant currently has the value "FrameStyle"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyFrameStyle =  "FrameStyle";

		/// <summary>
		/// The constant currently has the value "FrameType"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyFrameType =  "FrameType";

		/// <summary>
		/// The constant currently has the value "Geometry"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyGeometry =  "Geometry";

		/// <summary>
		/// The constant currently has the value "HaloColor"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyHaloColor =  "HaloColor";

		/// <summary>
		/// The constant currently has the value "HaloTranslucency"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyHaloTranslucency =  "HaloTranslucency";

		/// <summary>
		/// The constant currently has the value "HaloWidth"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyHaloWidth =  "HaloWidth";

		/// <summary>
		/// The constant currently has the value "InteriorBoundaryTint"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyInteriorBoundaryTint =  "InteriorBoundaryTint";

		/// <summary>
		/// The constant currently has the value "LineJoin"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyLineJoin =  "LineJoin";

		/// <summary>
		/// The constant currently has the value "LineSpacing"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyLineSpacing =  "LineSpacing";

		/// <summary>
		/// The constant currently has the value "LineStyle"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyLineStyle =  "LineStyle";

		/// <summary>
		/// The constant currently has the value "Locatable"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyLocatable =  "Locatable";

		/// <summary>
		/// The constant currently has the value "Offset"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyOffset =  "Offset";

		/// <summary>
		/// The constant currently has the value "OffsetX"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyOffsetX =  "OffsetX";

		/// <summary>
		/// The constant currently has the value "OffsetY"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyOffsetY =  "OffsetY";

		/// <summary>
		/// The constant currently has the value "OverrideColor"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyOverrideColor =  "OverrideColor";

		/// <summary>
		/// The constant currently has the value "PointStyle"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyPointStyle =  "PointStyle";

		/// <summary>
		/// The constant currently has the value "Position"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyPosition =  "Position";

		/// <summary>
		/// The constant currently has the value "Purpose"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyPurpose =  "Purpose";

		/// <summary>
		/// The constant currently has the value "RendererName"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyRendererName =  "RendererName";

		/// <summary>
		/// The constant currently has the value "Rotation"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyRotation =  "Rotation";

		/// <summary>
		/// The constant currently has the value "RotationOption"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyRotationOption =  "RotationOption";

		/// <summary>
		/// The constant currently has the value "SequenceType"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertySequenceType =  "SequenceType";

		/// <summary>
		/// The constant currently has the value "SequenceUnitMode"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertySequenceUnitMode =  "SequenceUnitMode";

		/// <summary>
		/// The constant currently has the value "ShiftX"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyShiftX =  "ShiftX";

		/// <summary>
		/// The constant currently has the value "ShiftY"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyShiftY =  "ShiftY";

		/// <summary>
		/// The constant currently has the value "Size"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertySize =  "Size";

		/// <summary>
		/// The constant currently has the value "Source"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertySource =  "Source";

		/// <summary>
		/// The constant currently has the value "Spacing"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertySpacing =  "Spacing";

		/// <summary>
		/// The constant currently has the value "SpacingX"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertySpacingX =  "SpacingX";

		/// <summary>
		/// The constant currently has the value "SpacingY"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertySpacingY =  "SpacingY";

		/// <summary>
		/// The constant currently has the value "StaggerDirection"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyStaggerDirection =  "StaggerDirection";

		/// <summary>
		/// The constant currently has the value "StaggerDistance"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyStaggerDistance =  "StaggerDistance";

		/// <summary>
		/// The constant currently has the value "StartCap"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyStartCap =  "StartCap";

		/// <summary>
		/// The constant currently has the value "StartingInset"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyStartingInset =  "StartingInset";

		/// <summary>
		/// The constant currently has the value "StartTime"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyStartTime =  "StartTime";

		/// <summary>
		/// The constant currently has the value "StyleOrigin"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyStyleOrigin =  "StyleOrigin";

		/// <summary>
		/// The constant currently has the value "StyleType"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyStyleType =  "StyleType";

		/// <summary>
		/// The constant currently has the value "SymbolRendererName"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertySymbolRendererName =  "SymbolRendererName";

		/// <summary>
		/// The constant currently has the value "TextJustification"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyTextJustification =  "TextJustification";

		/// <summary>
		/// The constant currently has the value "Translucency"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyTranslucency =  "Translucency";

		/// <summary>
		/// The constant currently has the value "TransparentColor"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyTransparentColor =  "TransparentColor";

		/// <summary>
		/// The constant currently has the value "UnitType"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyUnitType =  "UnitType";

		/// <summary>
		/// The constant currently has the value "VertexAngle"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyVertexAngle =  "VertexAngle";

		/// <summary>
		/// The constant currently has the value "Width"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyWidth =  "Width";

		/// <summary>
		/// The constant currently has the value "WidthSequence"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyWidthSequence =  "WidthSequence";

		/// <summary>
		/// The constant currently has the value "FootprintColor"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyFootprintColor =  "FootprintColor";

		/// <summary>
		/// The constant currently has the value "InvertedDisplay"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyInvertedDisplay =  "InvertedDisplay";

		/// <summary>
		/// The constant currently has the value "PrintQuality"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyPrintQuality =  "PrintQuality";

		/// <summary>
		/// The constant currently has the value "TransparentPixelValues"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroPropertyTransparentPixelValues =  "TransparentPixelValues";
	}
}
namespace Pelrenor.GeoMedia.PView
{
	[Guid("0971345C-9D72-11D5-9283-0000E22B9EF0")]
	public enum StylePurposeConstants : int
	{
		gmgroPurposePoint = 1,

		gmgroPurposeLine = 2,

		gmgroPurposeFill = 4,

		gmgroPurposeExteriorBoundary = 8,

		gmgroPurposeInteriorBoundary = 16,

		gmgroPurposeBoundary = 24,

		gmgroPurposeArea = 28,

		gmgroPurposeAnySpatial = 31,

		gmgroPurposeText = 32,

		gmgroPurposeCoverage = 64,

		gmgroPurposeCollection = 4096
	}
}
namespace Pelrenor.GeoMedia.PView
{
	[Guid("09713478-9D72-11D5-9283-0000E22B9EF0")]
	public abstract class StyleRendererNameConstants
	{
		/// <summary>
		/// The constant currently has the value "Symbol"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroRendererNameSymbol =  "Symbol";

		/// <summary>
		/// The constant currently has the value "Picture"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroRendererNamePicture =  "Picture";

		/// <summary>
		/// The constant currently has the value "Text"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroRendererNameText =  "Text";

		/// <summary>
		/// The constant currently has the value "SimpleLine"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroRendererNameSimpleLine =  "SimpleLine";

		/// <summary>
		/// The constant currently has the value "PatternLine"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroRendererNamePatternLine =  "PatternLine";

		/// <summary>
		/// The constant currently has the value "SimpleFill"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroRendererNameSimpleFill =  "SimpleFill";

		/// <summary>
		/// The constant currently has the value "PatternFill"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroRendererNamePatternFill =  "PatternFill";

		/// <summary>
		/// The constant currently has the value "HatchFill"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroRendererNameHatchFill =  "HatchFill";

		/// <summary>
		/// The constant currently has the value "Image"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroRendererNameImage =  "Image";
	}
}
namespace Pelrenor.GeoMedia.PView
{
	[Guid("09713479-9D72-11D5-9283-0000E22B9EF0")]
	public enum StyleRotationOptionConstants : int
	{
		gmgroIgnoreGeometryOrientationAndMapRotation = 0,

		gmgroIgnoreGeometryOrientation = 1,

		gmgroIgnoreMapRotation = 2,

		gmgroApplyAllRotations = 3,

		gmgroIgnoreGeometryOrientationAndAlwaysKeepUpright = 5,

		gmgroIgnoreMapRotationAndAlwaysKeepUpright = 6,

		gmgroAlwaysKeepUpright = 7
	}
}
namespace Pelrenor.GeoMedia.PView
{
	[Guid("09713495-9D72-11D5-9283-0000E22B9EF0")]
	public enum StyleSequenceTypeConstants : int
	{
		gmgroSequenceTypeSolid = 0,

		gmgroSequenceTypeDotted = 1,

		gmgroSequenceTypeMediumDashed = 2,

		gmgroSequenceTypeLongDashed = 3,

		gmgroSequenceTypeMediumDashDot = 4,

		gmgroSequenceTypeShortDashed = 5,

		gmgroSequenceTypeMediumDashDoubleDot = 6,

		gmgroSequenceTypeLongDashShortDash = 7,

		gmgroSequenceTypeLongDashSingleDot = 8,

		gmgroSequenceTypeLongDashDoubleDot = 9,

		gmgroSequenceTypeLongDashTripleDot = 10,

		gmgroSequenceTypeMediumDashShortDash = 11,

		gmgroSequenceTypeLongDashMediumDash = 12,

		gmgroSequenceTypeLongDashDoubleMediumDash = 13,

		gmgroSequenceTypeCustom = 32767
	}
}
namespace Pelrenor.GeoMedia.PView
{
	[Guid("0971349B-9D72-11D5-9283-0000E22B9EF0")]
	public enum StyleSequenceUnitModeConstants : int
	{
		gmgroSequenceUnitModeFixedToUnitType = 1,

		gmgroSequenceUnitModeProportionalToWidth = 2
	}
	[ComImport]
	[Guid("586E5E29-9F69-4521-9139-6789F041438F")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	public class StyleServiceClass : IStyleService, StyleService
	{
		/// <summary>
		/// The virtual method that implements the GetStyleTypes method for the corresponding COM class.
		/// </summary>
		[DispId(1), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void GetStyleTypes([Out, MarshalAs(UnmanagedType.Struct)] out object pvListOfStyleTypes);

		/// <summary>
		/// The virtual method that implements the GetStyle method for the corresponding COM class.
		/// </summary>
		[DispId(2), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void GetStyle([In, MarshalAs(UnmanagedType.BStr)] string bstrStyleType, [Out, MarshalAs(UnmanagedType.Interface)] out StyleDefinition ppStyleDefinition);

		/// <summary>
		/// The virtual method that implements the GetStyleDescription method for the corresponding COM class.
		/// </summary>
		[DispId(3), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void GetStyleDescription([In, MarshalAs(UnmanagedType.BStr)] string bstrStyleType, [Out, MarshalAs(UnmanagedType.BStr)] out string pbstrDescription);

		/// <summary>
		/// The virtual method that implements the GetStyleHelpInformation method for the corresponding COM class.
		/// </summary>
		[DispId(4), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void GetStyleHelpInformation([In, MarshalAs(UnmanagedType.BStr)] string bstrStyleType, [In, MarshalAs(UnmanagedType.BStr)] string bstrControlType, [Out, MarshalAs(UnmanagedType.BStr)] out string pbstrHelpFileName, out int plHelpID);
	}
}
namespace Pelrenor.GeoMedia.PView
{
	[Guid("0971348F-9D72-11D5-9283-0000E22B9EF0")]
	public enum StyleStaggerDirectionConstants : int
	{
		gmgroStaggerDirectionX = 0,

		gmgroStaggerDirectionY = 1
	}
}
namespace Pelrenor.GeoMedia.PView
{
	[Guid("0971348E-9D72-11D5-9283-0000E22B9EF0")]
	public abstract class StyleSymbolConstants
	{
		/// <summary>
		/// The constant currently has the value "1"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroSymbolSquare =  "1";

		/// <summary>
		/// The constant currently has the value "2"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroSymbolCircle =  "2";

		/// <summary>
		/// The constant currently has the value "3"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroSymbolTriangleUp =  "3";

		/// <summary>
		/// The constant currently has the value "4"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroSymbolTriangleDown =  "4";

		/// <summary>
		/// The constant currently has the value "5"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroSymbolFilledSquare =  "5";

		/// <summary>
		/// The constant currently has the value "6"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroSymbolFilledCircle =  "6";

		/// <summary>
		/// The constant currently has the value "7"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroSymbolFilledTriangleUp =  "7";

		/// <summary>
		/// The constant currently has the value "8"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroSymbolFilledTriangleDown =  "8";

		/// <summary>
		/// The constant currently has the value "9"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroSymbolCross =  "9";

		/// <summary>
		/// The constant currently has the value "10"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroSymbolX =  "10";

		/// <summary>
		/// The constant currently has the value "11"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroSymbolSquareCross =  "11";

		/// <summary>
		/// The constant currently has the value "12"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroSymbolSquareX =  "12";

		/// <summary>
		/// The constant currently has the value "13"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroSymbolDiamond =  "13";

		/// <summary>
		/// The constant currently has the value "14"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroSymbolFilledDiamond =  "14";

		/// <summary>
		/// The constant currently has the value "15"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroSymbolStar =  "15";

		/// <summary>
		/// The constant currently has the value "16"
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmgroSymbolFilledStar =  "16";
	}
}
namespace Pelrenor.GeoMedia.PView
{
	[Guid("09713491-9D72-11D5-9283-0000E22B9EF0")]
	public enum StyleTextJustificationConstants : int
	{
		gmgroTextJustificationLeft = 1,

		gmgroTextJustificationCenter = 2,

		gmgroTextJustificationRight = 3
	}
}
namespace Pelrenor.GeoMedia.PView
{
	[Guid("097134E0-9D72-11D5-9283-0000E22B9EF0")]
	public enum StyleTransitionTypeConstants : int
	{
		gmgroTransitionTypeStandard = 0,

		gmgroTransitionTypeRampValue = 1,

		gmgroTransitionTypeRampColor = 2
	}
}
namespace Pelrenor.GeoMedia.PView
{
	public abstract class StyleTransparentConstant
	{
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const int gmsRGBTransparent = -2;
	}
}
namespace Pelrenor.GeoMedia.PView
{
	[Guid("0971347B-9D72-11D5-9283-0000E22B9EF0")]
	public enum StyleUnitTypeConstants : int
	{
		gmgroUnitTypeScalingPaper = 1,

		gmgroUnitTypeNonscalingDevice = 2,

		gmgroUnitTypeNonscalingPaper = 3
	}
	[ComImport]
	[Guid("5E2C1E3D-2AB6-42B5-AD34-8D5FE41429FA")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	public class StylesClass : IStyles, Styles, IEnumerable
	{
		/// <summary>
		/// The virtual method that implements the Append method for the corresponding COM class.
		/// </summary>
		[DispId(1), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Append([In, MarshalAs(UnmanagedType.Interface)] StyleDefinition pStyleDefinition);

		/// <summary>
		/// The virtual method that implements the Remove method for the corresponding COM class.
		/// </summary>
		[DispId(2), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern StyleDefinition Remove([In, MarshalAs(UnmanagedType.Struct)] object vIndex);

		/// <summary>
		/// The virtual method that implements the method implied by the DISPID_NEWENUM DISPID for the default member of the corresponding COM class.
		/// </summary>
		[DispId(-4), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();
	}
}
namespace Pelrenor.GeoMedia.PView
{
	[ComImport]
	[Guid("0971349F-9D72-11D5-9283-0000E22B9EF0")]
	[ClassInterface(ClassInterfaceType.None)]
	public class SymbolFilePropertiesClass : DGMSymbolFileProperties, SymbolFileProperties
	{
		/// <summary>
		/// The virtual method that implements the GetSymbolDescription method for the corresponding COM class.
		/// </summary>
		[DispId(7), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GetSymbolDescription([In, MarshalAs(UnmanagedType.BStr)] string bstrSymbolName);

		/// <summary>
		/// The virtual method that implements the GetSymbolParameters method for the corresponding COM class.
		/// </summary>
		[DispId(8), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object GetSymbolParameters([In, MarshalAs(UnmanagedType.BStr)] string bstrSymbolName);
	}
	#pragma warning restore 1591
}
