/*
 * Declares COM interop types for the control: MELROVEL joins _DDFPGE with an event interface,
 * CoClass lets new MELROVEL() create MELROVELClass, and _DDFPGEEvents lists the events fired over
 * IDispatch.
 */
namespace QuareVik
{
	using System.Runtime.InteropServices;
	
	
	[Guid("609D1A63-F829-4247-993B-E6397F26CF5B")]
	[CoClass(typeof(MELROVELClass))]
	[ComImport()]
	public interface MELROVEL : _DDFPGE, _DDFPGEEvents_Event
	{
	}
	
	[ComVisible(false)]
	public interface _DDFPGEEvents_Event
	{
	}
	
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[Guid("EEDD07D6-4E73-4FD0-82EF-C1108618740B")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
	public interface _DDFPGEEvents
	{
		
		/// <summary>
		/// -600 to -607 are the standard OLE stock-event DISPIDs; the key codes are passed by
		/// reference, so a handler can change them.
		/// </summary>
		[DispId(-600)]
		void Click();
		
		[DispId(-601)]
		void DblClick();
		
		[DispId(-602)]
		void KeyDown(ref short KeyCode, short Shift);
		
		[DispId(-603)]
		void KeyPress(ref short KeyAscii);
		
		[DispId(-604)]
		void KeyUp(ref short KeyCode, short Shift);
		
		[DispId(-605)]
		void MouseDown(short Button, short Shift, int x, int y);
		
		[DispId(-606)]
		void MouseMove(short Button, short Shift, int x, int y);
		
		[DispId(-607)]
		void MouseUp(short Button, short Shift, int x, int y);
	}
}
