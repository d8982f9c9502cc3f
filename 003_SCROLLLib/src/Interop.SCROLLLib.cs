/*
 * Declares the managed COM bindings for a scroller ActiveX control and the plumbing for its event
 * connection point. Scroll is the creatable interface: its CoClass attribute maps it to
 * ScrollClass, whose extern methods go to the COM object through the IDispatch interface _DScroll
 * by DISPID. _DScrollEvents_EventProvider wraps the control as an IConnectionPointContainer. Init
 * finds the event connection point and creates the sink list, and Finalize or Dispose unadvises
 * each listed sink by its cookie, then releases the point. Init must run before any sink exists,
 * because the constructor only stores the container.
 */
namespace SCROLLLib
{
	
	/// <summary>
	/// Hidden sink object whose m_dwCookie is what Finalize hands to Unadvise, so it has to hold
	/// the cookie the connection point issued for it.
	/// </summary>
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden), System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class _DScrollEvents_SinkHelper : _DScrollEvents
	{
		/// <summary>
		/// Starts at 0 in the constructor until a real cookie is stored.
		/// </summary>
		public int m_dwCookie;
		internal _DScrollEvents_SinkHelper()
		{
			this.m_dwCookie = 0;
		}
	}
	internal sealed partial class _DScrollEvents_EventProvider : _DScrollEvents_Event, System.IDisposable
	{
		/// <summary>
		/// Set only by the constructor; the cast there throws InvalidCastException if the object is
		/// not a connection point container.
		/// </summary>
		private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Null until Init runs; Finalize only walks it when m_ConnectionPoint is non-null, and
		/// Init assigns both together.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
		/// <summary>
		/// Builds the event interface ID from a 16-byte table (the Guid byte constructor needs
		/// exactly 16), then asks the container for that connection point; a failing HRESULT
		/// surfaces as an exception.
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint = null;
			System.Guid d = default(System.Guid);
			d = new System.Guid(new byte[]
			{
				150,
				246,
				92,
				193,
				107,
				94,
				214,
				17,
				172,
				203,
				0,
				48,
				5,
				5,
				140,
				222
			});
			this.m_ConnectionPointContainer.FindConnectionPoint(ref d, out connectionPoint);
			this.m_ConnectionPoint = (System.Runtime.InteropServices.ComTypes.IConnectionPoint)connectionPoint;
			// Created after the lookup, so if FindConnectionPoint throws, both the point and the
			// list stay null and Finalize does nothing.
			this.m_aEventSinkHelpers = new System.Collections.ArrayList();
		}
		public _DScrollEvents_EventProvider(object container)
		{
			this.m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container;
		}
		public void Dispose()
		{
			// Runs the same unadvise-and-release teardown a finalizer would, then stops the GC
			// from queuing this object for finalization.
			this.Finalize();
			System.GC.SuppressFinalize(this);
		}
	}
	#region Interop.SCROLLLib.cs
/// <summary>
/// Imported coclass; ComSourceInterfaces names _DScrollEvents as its outgoing interface, and the
/// extern InternalCall methods are forwarded by the runtime to the COM object.
/// </summary>
[System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("C15CF6F7-5E6B-11D6-ACCB-003005058CDE"), System.Runtime.InteropServices.ComSourceInterfaces("SCROLLLib._DScrollEvents\0\0"), System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
public class ScrollClass : _DScroll, Scroll, _DScrollEvents_Event
{
	/// <summary>
	/// Each DISPID matches the one on _DScroll, so a call through the class or the interface
	/// reaches the same control member.
	/// </summary>
	[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(9)]
	public virtual extern void Start();
	[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(10)]
	public virtual extern void Stop();
	/// <summary>
	/// The string crosses to COM as a BSTR.
	/// </summary>
	[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(11)]
	public virtual extern void AddText([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string text);
	[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(12)]
	public virtual extern void SetCyclic(int cyclic);
	/// <summary>
	/// DISPID -552 is the standard ActiveX AboutBox identifier.
	/// </summary>
	[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(-552)]
	public virtual extern void AboutBox();
}
/// <summary>
/// Pure dispinterface: calls go through IDispatch::Invoke, so the DispId values, not declaration
/// order, pick the member.
/// </summary>
[System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("C15CF695-5E6B-11D6-ACCB-003005058CDE"), System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
public interface _DScroll
{
	[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(9)]
	void Start();
	[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(10)]
	void Stop();
	[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(11)]
	void AddText([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string text);
	[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(12)]
	void SetCyclic(int cyclic);
	[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(-552)]
	void AboutBox();
}
	#endregion
}
namespace SCROLLLib
{
	/// <summary>
	/// The scroller's event dispinterface (IID C15CF696-..., the one Init() looks up); the control
	/// raises no event that is used, so it declares none.
	/// </summary>
	[System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("C15CF696-5E6B-11D6-ACCB-003005058CDE"), System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	public interface _DScrollEvents
	{
	}
	/// <summary>
	/// ComEventInterface ties this interface to the provider class that manages the connection
	/// point for the event source.
	/// </summary>
	[System.Runtime.InteropServices.ComVisible(false), System.Runtime.InteropServices.ComEventInterface(typeof(_DScrollEvents), typeof(_DScrollEvents_EventProvider))]
	public interface _DScrollEvents_Event
	{
	}
	/// <summary>
	/// Shares _DScroll's GUID; the CoClass attribute lets new Scroll() construct a ScrollClass.
	/// </summary>
	[System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("C15CF695-5E6B-11D6-ACCB-003005058CDE"), System.Runtime.InteropServices.CoClass(typeof(ScrollClass))]
	public interface Scroll : _DScroll, _DScrollEvents_Event
	{
	}
	internal sealed partial class _DScrollEvents_EventProvider
	{
		/// <summary>
		/// Unadvises every sink that was advised and releases the connection point.
		/// </summary>
		public void Finalize()
		{
			// Locks on the provider so concurrent teardowns cannot unadvise or release the point
			// twice.
			System.Threading.Monitor.Enter(this);
			try
			{
				// The connection point is set to null at the end of this block, so a second call,
				// such as Dispose after Finalize, skips it.
				if (this.m_ConnectionPoint != null)
				{
					foreach (_DScrollEvents_SinkHelper helper in this.m_aEventSinkHelpers)
					{
						this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					}
					// Drops this wrapper's reference on the connection point once every sink
					// cookie has been unadvised.
					System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
					this.m_ConnectionPoint = null;
				}
			}
			finally
			{
				// Runs even if Unadvise or the release throws, so the lock on this provider is
				// always released.
				System.Threading.Monitor.Exit(this);
			}
		}
	}
}
