using System;
using System.Runtime.InteropServices;
[assembly: ImportedFromTypeLib("PDBPipe.tlb")]
[assembly: Guid("9A2015AA-D823-11d4-982B-00C04F7F103F")]

namespace Pelrenor.GeoMedia.PDBPipe
{
	/// <summary>
	/// The CoClass attribute lets C# code write new AddFieldsPipe() and receive an
	/// AddFieldsPipeClass instance. Each interface below pairs with its class the same way.
	/// </summary>
	[ComImport]
	[CoClass(typeof(AddFieldsPipeClass))]
	[Guid("A356FA67-BCB2-11D0-8CA0-080036ADCA02")]
	public interface AddFieldsPipe : DGMAddFieldsPipe
	{
	}

	[ComImport]
	[CoClass(typeof(AttributeFilterServiceClass))]
	[Guid("5161EB30-D756-11D4-939F-0060973D48EE")]
	public interface AttributeFilterService : IAttributeFilterService
	{
	}

	[ComImport]
	[CoClass(typeof(AttributeFilterWrapperClass))]
	[Guid("6F959240-66D2-11D5-98A0-006097382AF3")]
	public interface AttributeFilterWrapper : IGMCustomPipeWrapper
	{
	}

	[ComImport]
	[CoClass(typeof(BaseTableClass))]
	[Guid("35D218EA-D8B5-11D4-982A-00C04F7F103F")]
	public interface BaseTable : DGMBaseTable
	{
	}

	[ComImport]
	[CoClass(typeof(CustomDataPipeClass))]
	[Guid("7C884ABF-DEBC-11d4-982B-00C04F7F103F")]
	public interface CustomDataPipe : DGMCustomDataPipe
	{
	}

	/// <summary>
	/// SourceInterface names the event interface whose events instances of this pipe raise, as it
	/// does for PDOConnection below.
	/// </summary>
	// [SourceInterface(typeof(_IndexCachePipeEvents))] -- no such attribute in .NET (CS0246)
	[ComImport]
	[CoClass(typeof(IndexCachePipeClass))]
	[Guid("2ADD3620-D8AB-11d4-9B43-00C04F7A85EF")]
	public interface IndexCachePipe : DGMIndexCachePipe
	{
	}

	// [SourceInterface(typeof(ExtendedPropertySetEvents))] -- no such attribute in .NET (CS0246)
	[ComImport]
	[CoClass(typeof(PDOConnectionClass))]
	[Guid("E5148CB0-9C99-11D2-A36F-00600893501A")]
	public interface PDOConnection : DGMPDOConnection
	{
	}
}
