/*
 * Declares a late-bound COM dispinterface for an object held in unmanaged code; its members have
 * no managed bodies and are reached through IDispatch by DispId. Most members edit value lists on
 * that object in clear, insert and remove sets. These lists hold Abrechnungsziffern for EBM,
 * GOAE88 and GOAE96, Standardnormwertbereiche and texts, MedRelevanteInfo, ICD keys, an ElvICD
 * list with priority, BeinhaltetFolgendeTests and free search terms. A second group with higher
 * DispIds covers CheckOut, CheckIn, UndoCheckOut, SaveChanges and identity and persistence
 * queries, and the last two members do type checks.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace DalraRo
{
	/// <summary>
	/// The GUID must match the interface identifier of the COM object, and dispatch goes by DispId,
	/// so both must stay as declared; the attribute order differs from ILaborIdentList but has no
	/// effect.
	/// </summary>
	[ComImport]
	[Guid("52C585E3-0855-11D3-96F4-00400564C3EC")]
	[TypeLibType(4096)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface ILaborTest
	{
		/// <summary>
		/// Each clear method takes no arguments and returns nothing, so unlike the insert and
		/// remove methods it gives the caller no success flag.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(7)]
		void clearAbrechnungsziffernEBM();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(8)]
		void clearAbrechnungsziffernGOAE88();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(9)]
		void clearAbrechnungsziffernGOAE96();

		/// <summary>
		/// EBM entries are passed as ebmziffer, while GOAE88 and GOAE96 both take GOAEZiffer; for a
		/// GOAEZiffer, the method name, not the argument type, decides which list is changed.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(10)]
		bool insertAbrechnungszifferEBM([MarshalAs(UnmanagedType.Interface)] ebmziffer ebmziffer);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(11)]
		bool insertAbrechnungszifferGOAE88([MarshalAs(UnmanagedType.Interface)] GOAEZiffer goae88ziffer);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(12)]
		bool insertAbrechnungszifferGOAE96([MarshalAs(UnmanagedType.Interface)] GOAEZiffer goae96ziffer);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(13)]
		bool removeAbrechnungszifferEBM([MarshalAs(UnmanagedType.Interface)] ebmziffer ebmziffer);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(14)]
		bool removeAbrechnungszifferGOAE88([MarshalAs(UnmanagedType.Interface)] GOAEZiffer goae88ziffer);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(15)]
		bool removeAbrechnungszifferGOAE96([MarshalAs(UnmanagedType.Interface)] GOAEZiffer goae96ziffer);

		/// <summary>
		/// A range is inserted as two floats, von then bis, and the declaration enforces no order
		/// between them; unlike the text lists, a range is removed by position through
		/// removeStandardNormwertbereichAt, not by value.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(16)]
		bool insertStandardNormwertbereich(float von, float bis);

		/// <summary>
		/// The index is a short, so no position above 32767 can be addressed; the bool is the
		/// native object's answer.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(17)]
		bool removeStandardNormwertbereichAt(short index);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(18)]
		void clearStandardNormwertbereiche();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(19)]
		void clearStandardNormwerttexte();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(20)]
		void clearMedRelevanteInfo();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(21)]
		void clearICDSchluessel();

		/// <summary>
		/// Text lists are edited by value: insert and the matching remove each take a single BSTR
		/// string.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(22)]
		bool insertMedRelevanteInfo([MarshalAs(UnmanagedType.BStr)] string infotext);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(23)]
		bool insertICDSchluessel([MarshalAs(UnmanagedType.BStr)] string icdCode);

		[DispId(24)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool removeStandardNormwerttext([MarshalAs(UnmanagedType.BStr)] string nwtext);

		[DispId(25)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool removeMedRelevanteInfo([MarshalAs(UnmanagedType.BStr)] string infotext);

		[DispId(26)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool removeICDSchluessel([MarshalAs(UnmanagedType.BStr)] string icdCode);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(27)]
		bool insertStandardNormwerttext([MarshalAs(UnmanagedType.BStr)] string nwtext);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(28)]
		void clearElvICDListe();

		/// <summary>
		/// insertElvICDListe and insertFreierSuchbegriff take an int prioritaet beside the string,
		/// while their remove counterparts take only the string.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(29)]
		bool insertElvICDListe([MarshalAs(UnmanagedType.BStr)] string icdCode, int prioritaet);

		[DispId(30)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool removeElvICDListe([MarshalAs(UnmanagedType.BStr)] string icdCode);

		[DispId(31)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void clearBeinhaltetFolgendeTests();

		[DispId(32)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool insertBeinhaltetFolgendeTests([MarshalAs(UnmanagedType.BStr)] string test);

		[DispId(33)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool removeBeinhaltetFolgendeTests([MarshalAs(UnmanagedType.BStr)] string test);

		[DispId(34)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void clearFreierSuchbegriff();

		[DispId(35)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool insertFreierSuchbegriff([MarshalAs(UnmanagedType.BStr)] string suchbegriff, int prioritaet);

		[DispId(36)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool removeFreierSuchbegriff([MarshalAs(UnmanagedType.BStr)] string suchbegriff);

		/// <summary>
		/// CheckOut is the only member of this group that returns a result; CheckIn, UndoCheckOut
		/// and SaveChanges return nothing, so no outcome comes back to the caller from them.
		/// </summary>
		[DispId(131076)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool CheckOut();

		[DispId(131077)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void CheckIn();

		/// <summary>
		/// IsSame accepts any IDispatch object, so objects of other interfaces can be passed; the
		/// comparison itself is done by the COM object.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131078)]
		bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131079)]
		bool IsRemoved();

		[DispId(131080)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void UndoCheckOut();

		[DispId(131081)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string RefAsString();

		[DispId(131082)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool IsPersistent();

		[DispId(131083)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

		/// <summary>
		/// This member takes two optional VARIANTs, observer and action; the UpdateAllObservers on
		/// ILaborIdentList also takes an object argument between them.
		/// </summary>
		[DispId(131084)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void UpdateAllObservers([Optional][MarshalAs(UnmanagedType.Struct)] object observer, [Optional][MarshalAs(UnmanagedType.Struct)] object action);

		[DispId(131085)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SaveChanges();

		/// <summary>
		/// These two share DispIds 196610 and 196611 with the same-named members of
		/// ILaborIdentList.
		/// </summary>
		[DispId(196610)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

		[DispId(196611)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool IsNull();
	}
}
