/*
 * Declares the late-bound COM dispatch interface through which managed code drives a native engine
 * for models, instances, cameras, shaders, surfaces, textures, lights, sound, bone frames, 2D
 * drawing and rigid-body physics. Engine objects are named by integer handles that create or load
 * calls return and later calls pass back until a matching delete call releases them. Text and
 * multi-component results do not travel as arguments. A caller fills a shared string buffer before
 * an _InSB call, and after an _OutSB, _OutV3, _OutV4, _OutM3, _OutM4 or _OutCB call reads the
 * string buffer, the sixteen float registers X1 to W4, or the contact buffer. That state is
 * shared, so each result has to be read before the next call that writes the same place.
 */
namespace QuareVik
{
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// ComImport with InterfaceIsIDispatch binds this type to an existing COM object with the given
	/// Guid. The runtime routes every call through IDispatch::Invoke, keyed by the member's DispId,
	/// so the DispIds, not the member names or their order, must match the engine. Editing a DispId
	/// silently points a method at a different engine function. PreserveSig keeps each signature as
	/// declared, and InternalCall with MethodCodeType.Runtime means the runtime's interop layer
	/// supplies every body.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("609D1A63-F829-4247-993B-E6397F26CF5B")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
	public interface _DDFPGE
	{
		
		/// <summary>
		/// Starts the engine and returns an unsigned 32-bit value. Every U4 result in this
		/// interface lands in a C# int, so values of 2^31 or more arrive negative; for example
		/// 0x80000000 reads as -2147483648. Handles should therefore be treated as opaque numbers
		/// and only compared for equality.
		/// </summary>
		[DispId(1000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Engine_Initiate();
		
		/// <summary>
		/// Takes no argument. The directory path is whatever text the shared string buffer holds,
		/// so SetLengthOfStringBuffer and WriteToStringBuffer must have stored the full path before
		/// this call.
		/// </summary>
		[DispId(1001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Engine_SetCurrentDirectory_InSB();
		
		/// <summary>
		/// Takes no handles and reports nothing back, so a caller cannot learn from this call which
		/// resources were released.
		/// </summary>
		[DispId(1002)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Engine_RemoveUnusedResources();
		
		/// <summary>
		/// Maps an ID to a type code returned as an unsigned 32-bit value. The meaning of the codes
		/// is decided by the engine and is not spelled out in this interface.
		/// </summary>
		[DispId(1003)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Engine_GetTypeFromID([In] [MarshalAs(UnmanagedType.U4)] int ID);
		
		/// <summary>
		/// The flag is passed as an unsigned 32-bit integer rather than a COM boolean, so callers
		/// pass 0 or 1. Engine_GetAutomaticSwapChain reads the setting back.
		/// </summary>
		[DispId(1004)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Engine_SetAutomaticSwapChain([In] [MarshalAs(UnmanagedType.U4)] int Automatic);
		
		/// <summary>
		/// Returns the swap-chain flag in the same 0-or-nonzero integer form that
		/// Engine_SetAutomaticSwapChain accepts.
		/// </summary>
		[DispId(1005)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Engine_GetAutomaticSwapChain();
		
		/// <summary>
		/// Acts only on engine-side state; it takes no argument and returns no result.
		/// </summary>
		[DispId(1006)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Engine_UpdateSwapChain();
		
		/// <summary>
		/// Reads its path from the shared string buffer, like Engine_SetCurrentDirectory_InSB. The
		/// name marks the text as relative to the application path, so a value such as "Media" is
		/// resolved against that location.
		/// </summary>
		[DispId(1007)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Engine_SetCurrentDirectoryRelativeToApplicationPath_InSB();
		
		/// <summary>
		/// Stores one 16-bit character at Index in the shared string buffer. The character travels
		/// as a short marshaled U2, so callers convert with (short)c; a character such as U+8000
		/// becomes -32768 in C# and still reaches the engine as 0x8000. Index is a position in a
		/// buffer whose size SetLengthOfStringBuffer sets, so writing a text of n characters uses
		/// indexes 0 to n-1.
		/// </summary>
		[DispId(2000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void WriteToStringBuffer([In] [MarshalAs(UnmanagedType.U4)] int Index, [In] [MarshalAs(UnmanagedType.U2)] short NewCharacter);
		
		/// <summary>
		/// Returns the 16-bit character at Index as a short. (char)(ushort)value undoes the sign,
		/// turning -1 back into U+FFFF. Reading after an _OutSB call runs Index from 0 to
		/// GetLengthOfStringBuffer() - 1.
		/// </summary>
		[DispId(2001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U2)]
		short ReadFromStringBuffer([In] [MarshalAs(UnmanagedType.U4)] int Index);
		
		/// <summary>
		/// Reports how many characters the shared buffer holds. After an _OutSB call this is the
		/// length of the produced text, and it bounds the ReadFromStringBuffer loop.
		/// </summary>
		[DispId(2002)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int GetLengthOfStringBuffer();
		
		/// <summary>
		/// Sizes the shared buffer before it is filled for an _InSB call. For the text "a.png" a
		/// caller sets 5, then writes indexes 0 through 4 and calls the _InSB method.
		/// </summary>
		[DispId(2003)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetLengthOfStringBuffer([In] [MarshalAs(UnmanagedType.U4)] int NewSize);
		
		/// <summary>
		/// SetX1 to SetW4 store into the sixteen shared float registers that GetX1 to GetW4 read.
		/// The engine also writes these registers on every _Out call, so values stored here are
		/// overwritten by the next such call.
		/// </summary>
		[DispId(2004)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetX1([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Second register of the first group of four.
		/// </summary>
		[DispId(2005)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetY1([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Third register of the first group of four.
		/// </summary>
		[DispId(2006)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetZ1([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Fourth register of the first group; a four-component result uses all of X1, Y1, Z1 and
		/// W1.
		/// </summary>
		[DispId(2007)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetW1([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// First register of the second group. Groups two to four only matter for results wider
		/// than one vector, such as _Out2V3, _OutM3 and _OutM4.
		/// </summary>
		[DispId(2008)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetX2([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Second register of the second group.
		/// </summary>
		[DispId(2009)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetY2([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Third register of the second group.
		/// </summary>
		[DispId(2010)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetZ2([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Fourth register of the second group.
		/// </summary>
		[DispId(2011)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetW2([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// First register of the third group.
		/// </summary>
		[DispId(2012)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetX3([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Second register of the third group.
		/// </summary>
		[DispId(2013)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetY3([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Third register of the third group.
		/// </summary>
		[DispId(2014)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetZ3([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Fourth register of the third group.
		/// </summary>
		[DispId(2015)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetW3([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// First register of the fourth group; the sixteen registers together hold a full 4x4
		/// result.
		/// </summary>
		[DispId(2016)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetX4([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Second register of the fourth group.
		/// </summary>
		[DispId(2017)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetY4([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Third register of the fourth group.
		/// </summary>
		[DispId(2018)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetZ4([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Fourth and last of the sixteen registers.
		/// </summary>
		[DispId(2019)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetW4([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Reads back the first component of a vector result. After Instance_GetPosition_OutV3, for
		/// example, GetX1, GetY1 and GetZ1 are read in turn, and they must be read before another
		/// _Out call reuses the registers.
		/// </summary>
		[DispId(2020)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float GetX1();
		
		/// <summary>
		/// Second component of the first register group.
		/// </summary>
		[DispId(2021)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float GetY1();
		
		/// <summary>
		/// Third component of the first group; it completes a three-component result.
		/// </summary>
		[DispId(2022)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float GetZ1();
		
		/// <summary>
		/// Fourth component of the first group, filled by four-component results such as colours
		/// and texture-coordinate pairs.
		/// </summary>
		[DispId(2023)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float GetW1();
		
		/// <summary>
		/// First register of the second group, used when a result spans more than four floats.
		/// </summary>
		[DispId(2024)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float GetX2();
		
		/// <summary>
		/// Second register of the second group.
		/// </summary>
		[DispId(2025)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float GetY2();
		
		/// <summary>
		/// Third register of the second group.
		/// </summary>
		[DispId(2026)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float GetZ2();
		
		/// <summary>
		/// Fourth register of the second group.
		/// </summary>
		[DispId(2027)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float GetW2();
		
		/// <summary>
		/// First register of the third group.
		/// </summary>
		[DispId(2028)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float GetX3();
		
		/// <summary>
		/// Second register of the third group.
		/// </summary>
		[DispId(2029)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float GetY3();
		
		/// <summary>
		/// Third register of the third group.
		/// </summary>
		[DispId(2030)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float GetZ3();
		
		/// <summary>
		/// Fourth register of the third group.
		/// </summary>
		[DispId(2031)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float GetW3();
		
		/// <summary>
		/// GetX4 to GetW4 complete the sixteen values an _OutM4 call such as
		/// Camera_Get4x4System_OutM4 leaves in the registers.
		/// </summary>
		[DispId(2032)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float GetX4();
		
		/// <summary>
		/// Second register of the fourth group.
		/// </summary>
		[DispId(2033)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float GetY4();
		
		/// <summary>
		/// Third register of the fourth group.
		/// </summary>
		[DispId(2034)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float GetZ4();
		
		/// <summary>
		/// Last of the sixteen registers; only a full 4x4 result writes this far.
		/// </summary>
		[DispId(2035)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float GetW4();
		
		/// <summary>
		/// Counts the entries in the contact buffer, which the _OutCB calls such as
		/// Physics_GetAllContactsFromLastStep_OutCB fill. Valid Index values for the
		/// ReadFromContactBuffer methods run from 0 to this count minus one; when the count is 0,
		/// no Index is valid.
		/// </summary>
		[DispId(2036)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int GetLengthOfContactBuffer();
		
		/// <summary>
		/// Returns the first body of contact Index. It is declared I4, signed at the COM level,
		/// while the handle getters elsewhere are declared U4.
		/// </summary>
		[DispId(2037)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.I4)]
		int ReadFromContactBuffer_BodyA([In] [MarshalAs(UnmanagedType.U4)] int Index);
		
		/// <summary>
		/// Returns the second body of contact Index, with the same signed declaration as
		/// ReadFromContactBuffer_BodyA.
		/// </summary>
		[DispId(2038)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.I4)]
		int ReadFromContactBuffer_BodyB([In] [MarshalAs(UnmanagedType.U4)] int Index);
		
		/// <summary>
		/// Returns nothing directly; it leaves the position of contact Index in GetX1, GetY1 and
		/// GetZ1.
		/// </summary>
		[DispId(2039)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void ReadFromContactBuffer_Position_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Index);
		
		/// <summary>
		/// Leaves the contact normal of entry Index in the first three registers. It overwrites any
		/// position that ReadFromContactBuffer_Position_OutV3 left there, so a caller reads one
		/// vector before requesting the other.
		/// </summary>
		[DispId(2040)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void ReadFromContactBuffer_Normal_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Index);
		
		/// <summary>
		/// Returns the impulse of contact Index directly as a float, so it does not disturb the
		/// shared registers.
		/// </summary>
		[DispId(2041)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float ReadFromContactBuffer_Impulse([In] [MarshalAs(UnmanagedType.U4)] int Index);
		
		/// <summary>
		/// Returns the handle of a new model with no parts. The handle stays valid until
		/// Model_Delete and is the Model argument of every Model_ call.
		/// </summary>
		[DispId(3000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_CreateEmpty();
		
		/// <summary>
		/// Releases the model behind the handle; using that handle afterwards has no defined
		/// meaning in this interface.
		/// </summary>
		[DispId(3001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Delete([In] [MarshalAs(UnmanagedType.U4)] int Model);
		
		/// <summary>
		/// Assigns the texture handle Texture to channel TextureChannel of part PartIndex.
		/// Model_Part_GetTexture reads it back, and Model_Part_SetTexture_ByName_InSB does the same
		/// job from a name.
		/// </summary>
		[DispId(3002)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_SetTexture([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TextureChannel, [In] [MarshalAs(UnmanagedType.U4)] int Texture);
		
		/// <summary>
		/// Assigns a material shader handle, such as one from Shader_LoadAsMaterial_InSB, to one
		/// shader channel of the part.
		/// </summary>
		[DispId(3003)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_SetShader([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int ShaderChannel, [In] [MarshalAs(UnmanagedType.U4)] int MaterialShader);
		
		/// <summary>
		/// Adds a part whose name comes from the shared string buffer. PreallocatedTriangleCount
		/// reserves room for that many triangles without adding any. The returned value is a part
		/// index within this model, used as PartIndex, not a global handle.
		/// </summary>
		[DispId(3004)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_Part_Create_InSB([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PreallocatedTriangleCount);
		
		/// <summary>
		/// Removes a part. A Model_Part_Delete_PreserveOrder variant exists alongside it, so this
		/// plain form may leave the remaining parts at other indexes; a caller re-reads the indexes
		/// it still holds afterwards.
		/// </summary>
		[DispId(3005)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_Delete([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex);
		
		/// <summary>
		/// Valid PartIndex values run from 0 to this count minus one.
		/// </summary>
		[DispId(3006)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_GetNumberOfParts([In] [MarshalAs(UnmanagedType.U4)] int Model);
		
		/// <summary>
		/// Writes the name of part PartIndex into the shared string buffer, to be read with
		/// GetLengthOfStringBuffer and ReadFromStringBuffer.
		/// </summary>
		[DispId(3007)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_GetName_OutSB([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex);
		
		/// <summary>
		/// Renames part PartIndex to the text currently in the shared string buffer.
		/// </summary>
		[DispId(3008)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_SetName_InSB([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex);
		
		/// <summary>
		/// Appends a triangle and returns its index within the part. Its corners are then filled
		/// through the Model_Part_Vertice_ setters with that TriangleIndex.
		/// </summary>
		[DispId(3009)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_Part_InsertTriangle([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex);
		
		/// <summary>
		/// Valid TriangleIndex values in the part run from 0 to this count minus one.
		/// </summary>
		[DispId(3010)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_Part_GetTriangleCount([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex);
		
		/// <summary>
		/// A vertex is addressed by model, part, triangle and corner (VerticeIndex), so every
		/// vertex setter names a single triangle's corner.
		/// </summary>
		[DispId(3011)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_Vertice_SetPos([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TriangleIndex, [In] [MarshalAs(UnmanagedType.U4)] int VerticeIndex, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Stores two texture-coordinate pairs for the corner. Model_Part_Vertice_GetTexCoord_OutV4
		/// returns all four floats together.
		/// </summary>
		[DispId(3012)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_Vertice_SetTexCoord([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TriangleIndex, [In] [MarshalAs(UnmanagedType.U4)] int VerticeIndex, [In] [MarshalAs(UnmanagedType.R4)] float U1, [In] [MarshalAs(UnmanagedType.R4)] float V1, [In] [MarshalAs(UnmanagedType.R4)] float U2, [In] [MarshalAs(UnmanagedType.R4)] float V2);
		
		/// <summary>
		/// Stores an RGBA colour for the corner, read back as four registers by
		/// Model_Part_Vertice_GetColor_OutV4.
		/// </summary>
		[DispId(3013)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_Vertice_SetColor([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TriangleIndex, [In] [MarshalAs(UnmanagedType.U4)] int VerticeIndex, [In] [MarshalAs(UnmanagedType.R4)] float Red, [In] [MarshalAs(UnmanagedType.R4)] float Green, [In] [MarshalAs(UnmanagedType.R4)] float Blue, [In] [MarshalAs(UnmanagedType.R4)] float Alpha);
		
		/// <summary>
		/// Stores the corner normal, read back by Model_Part_Vertice_GetNormal_OutV3.
		/// </summary>
		[DispId(3014)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_Vertice_SetNormal([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TriangleIndex, [In] [MarshalAs(UnmanagedType.U4)] int VerticeIndex, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Stores four free float values under the name A, read back by
		/// Model_Part_Vertice_GetA_OutV4.
		/// </summary>
		[DispId(3015)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_Vertice_SetA([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TriangleIndex, [In] [MarshalAs(UnmanagedType.U4)] int VerticeIndex, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z, [In] [MarshalAs(UnmanagedType.R4)] float W);
		
		/// <summary>
		/// Second four-float slot, B, mirroring Model_Part_Vertice_SetA and read by
		/// Model_Part_Vertice_GetB_OutV4.
		/// </summary>
		[DispId(3016)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_Vertice_SetB([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TriangleIndex, [In] [MarshalAs(UnmanagedType.U4)] int VerticeIndex, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z, [In] [MarshalAs(UnmanagedType.R4)] float W);
		
		/// <summary>
		/// Leaves the corner position in GetX1, GetY1 and GetZ1.
		/// </summary>
		[DispId(3017)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_Vertice_GetPos_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TriangleIndex, [In] [MarshalAs(UnmanagedType.U4)] int VerticeIndex);
		
		/// <summary>
		/// Leaves U1, V1, U2 and V2 in the first four registers, in the order
		/// Model_Part_Vertice_SetTexCoord takes them.
		/// </summary>
		[DispId(3018)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_Vertice_GetTexCoord_OutV4([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TriangleIndex, [In] [MarshalAs(UnmanagedType.U4)] int VerticeIndex);
		
		/// <summary>
		/// Leaves the corner's red, green, blue and alpha in the first four registers.
		/// </summary>
		[DispId(3019)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_Vertice_GetColor_OutV4([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TriangleIndex, [In] [MarshalAs(UnmanagedType.U4)] int VerticeIndex);
		
		/// <summary>
		/// Leaves the corner normal in the first three registers.
		/// </summary>
		[DispId(3020)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_Vertice_GetNormal_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TriangleIndex, [In] [MarshalAs(UnmanagedType.U4)] int VerticeIndex);
		
		/// <summary>
		/// Leaves the four floats of slot A in the first four registers.
		/// </summary>
		[DispId(3021)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_Vertice_GetA_OutV4([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TriangleIndex, [In] [MarshalAs(UnmanagedType.U4)] int VerticeIndex);
		
		/// <summary>
		/// Leaves the four floats of slot B in the first four registers.
		/// </summary>
		[DispId(3022)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_Vertice_GetB_OutV4([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TriangleIndex, [In] [MarshalAs(UnmanagedType.U4)] int VerticeIndex);
		
		/// <summary>
		/// Loads a model from the path in the shared string buffer and returns a new model handle
		/// that Model_Delete later releases.
		/// </summary>
		[DispId(3023)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_LoadFromFile_InSB();
		
		/// <summary>
		/// Saves the model to the path in the shared string buffer and returns an unsigned status
		/// value.
		/// </summary>
		[DispId(3024)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_SaveToFile_InSB([In] [MarshalAs(UnmanagedType.U4)] int Model);
		
		/// <summary>
		/// Sets a part's texture channel from a name or path held in the string buffer, so the
		/// caller needs no texture handle.
		/// </summary>
		[DispId(3025)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_SetTexture_ByName_InSB([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TextureChannel);
		
		/// <summary>
		/// Sets a part's shader channel from a name held in the string buffer instead of a shader
		/// handle.
		/// </summary>
		[DispId(3026)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_SetShader_ByName_InSB([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int ShaderChannel);
		
		/// <summary>
		/// Returns the texture handle assigned to one channel of the part.
		/// </summary>
		[DispId(3027)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_Part_GetTexture([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TextureChannel);
		
		/// <summary>
		/// Returns the shader handle assigned to one shader channel of the part.
		/// </summary>
		[DispId(3028)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_Part_GetShader([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int ShaderChannel);
		
		/// <summary>
		/// Writes the name of the texture on that channel into the shared string buffer.
		/// </summary>
		[DispId(3029)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_GetTextureName_OutSB([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TextureChannel);
		
		/// <summary>
		/// Writes the name of the shader on that channel into the shared string buffer.
		/// </summary>
		[DispId(3030)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_GetShaderName_OutSB([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int ShaderChannel);
		
		/// <summary>
		/// Selects the model's filter by the name in the string buffer. The accepted names are the
		/// engine's, and Model_GetFilterName_OutSB returns the current one.
		/// </summary>
		[DispId(3031)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_SetFilterUsingName_InSB([In] [MarshalAs(UnmanagedType.U4)] int Model);
		
		/// <summary>
		/// Writes the model's current filter name into the string buffer.
		/// </summary>
		[DispId(3032)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_GetFilterName_OutSB([In] [MarshalAs(UnmanagedType.U4)] int Model);
		
		/// <summary>
		/// Removes a part while keeping the others in their existing order, so indexes above
		/// PartIndex shift down by one; deleting part 1 of 4 moves parts 2 and 3 to indexes 1 and
		/// 2.
		/// </summary>
		[DispId(3033)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_Delete_PreserveOrder([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex);
		
		/// <summary>
		/// Exchanges the places of two parts in the rendering order, so each part afterwards
		/// answers to the other's former index.
		/// </summary>
		[DispId(3034)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_SwapRenderingOrder([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndexA, [In] [MarshalAs(UnmanagedType.U4)] int PartIndexB);
		
		/// <summary>
		/// Removes one triangle. Model_Part_DeleteTriangle_PreserveOrder exists alongside it, so
		/// this form may reorder the triangles that remain.
		/// </summary>
		[DispId(3035)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_DeleteTriangle([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TriangleIndex);
		
		/// <summary>
		/// Removes one triangle and shifts the later triangles down one index, keeping their
		/// relative order.
		/// </summary>
		[DispId(3036)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_DeleteTriangle_PreserveOrder([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TriangleIndex);
		
		/// <summary>
		/// Exchanges the places of two triangles in the part's rendering order.
		/// </summary>
		[DispId(3037)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_SwapTriangleRenderingOrder([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TriangleIndexA, [In] [MarshalAs(UnmanagedType.U4)] int TriangleIndexB);
		
		/// <summary>
		/// Stores a float selection weight for the corner.
		/// CollisionShape_Create_ConvexHull_FromModel can restrict itself to selected vertices
		/// through its UseVertexSelection argument.
		/// </summary>
		[DispId(3038)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_Vertice_SetSelected([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TriangleIndex, [In] [MarshalAs(UnmanagedType.U4)] int VerticeIndex, [In] [MarshalAs(UnmanagedType.R4)] float Selected);
		
		/// <summary>
		/// Returns the selection weight stored by Model_Part_Vertice_SetSelected.
		/// </summary>
		[DispId(3039)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Model_Part_Vertice_GetSelected([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TriangleIndex, [In] [MarshalAs(UnmanagedType.U4)] int VerticeIndex);
		
		/// <summary>
		/// Returns the handle of a new model built from Model. The copy has its own handle and
		/// needs its own Model_Delete.
		/// </summary>
		[DispId(3040)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_CreateCopy([In] [MarshalAs(UnmanagedType.U4)] int Model);
		
		/// <summary>
		/// Copies one triangle into DestPartIndex of DestModel, which may be a different model, and
		/// returns the new triangle's index in the destination part.
		/// </summary>
		[DispId(3041)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_Part_Triangle_CreateCopy([In] [MarshalAs(UnmanagedType.U4)] int SourceModel, [In] [MarshalAs(UnmanagedType.U4)] int SourcePartIndex, [In] [MarshalAs(UnmanagedType.U4)] int SourceTriangleIndex, [In] [MarshalAs(UnmanagedType.U4)] int DestModel, [In] [MarshalAs(UnmanagedType.U4)] int DestPartIndex);
		
		/// <summary>
		/// Flips a single triangle in place; its index does not change.
		/// </summary>
		[DispId(3042)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_Triangle_Flip([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TriangleIndex);
		
		/// <summary>
		/// Links a part's TextureChannel to an OverrideChannel. Each instance fills that channel
		/// with a surface or texture through Instance_SetTextureOverride, so one model can show
		/// per-instance textures.
		/// </summary>
		[DispId(3043)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_SetTextureOverride([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TextureChannel, [In] [MarshalAs(UnmanagedType.U4)] int OverrideChannel);
		
		/// <summary>
		/// Returns the override channel linked to the part's TextureChannel.
		/// </summary>
		[DispId(3044)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_Part_GetTextureOverride([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TextureChannel);
		
		/// <summary>
		/// Selects the model's culling mode by the name in the string buffer;
		/// Model_GetCullingName_OutSB returns the current name.
		/// </summary>
		[DispId(3045)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_SetCullingUsingName_InSB([In] [MarshalAs(UnmanagedType.U4)] int Model);
		
		/// <summary>
		/// Writes the model's current culling name into the shared string buffer.
		/// </summary>
		[DispId(3046)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_GetCullingName_OutSB([In] [MarshalAs(UnmanagedType.U4)] int Model);
		
		/// <summary>
		/// Sets the lower bound of the detail levels at which the part is used. Instances pick
		/// their level with Instance_SetDetailLevel or automatic detail.
		/// </summary>
		[DispId(3047)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_SetMinDetailLevel([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int DetailLevel);
		
		/// <summary>
		/// Returns the lower detail bound set by Model_Part_SetMinDetailLevel.
		/// </summary>
		[DispId(3048)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_Part_GetMinDetailLevel([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex);
		
		/// <summary>
		/// Sets the upper detail bound, paired with Model_Part_SetMinDetailLevel.
		/// </summary>
		[DispId(3049)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_SetMaxDetailLevel([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int DetailLevel);
		
		/// <summary>
		/// Returns the upper detail bound of the part.
		/// </summary>
		[DispId(3050)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_Part_GetMaxDetailLevel([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex);
		
		/// <summary>
		/// Copies every part of SourceModel into DestModel; both handles stay owned by the caller.
		/// </summary>
		[DispId(3051)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_CopyAllParts([In] [MarshalAs(UnmanagedType.U4)] int SourceModel, [In] [MarshalAs(UnmanagedType.U4)] int DestModel);
		
		/// <summary>
		/// Valid BoneIndex values run from 0 to this count minus one.
		/// </summary>
		[DispId(3052)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_GetNumberOfBones([In] [MarshalAs(UnmanagedType.U4)] int Model);
		
		/// <summary>
		/// Adds a bone named by the string buffer and returns its index within the model.
		/// </summary>
		[DispId(3053)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_Bone_Create_InSB([In] [MarshalAs(UnmanagedType.U4)] int Model);
		
		/// <summary>
		/// Writes the bone's name into the string buffer.
		/// </summary>
		[DispId(3054)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Bone_GetName_OutSB([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex);
		
		/// <summary>
		/// Renames the bone to the text in the string buffer.
		/// </summary>
		[DispId(3055)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Bone_SetName_InSB([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex);
		
		/// <summary>
		/// Exchanges two bones' places in the hierarchy order, so their indexes trade; any
		/// ParentIndex that pointed at either index needs review.
		/// </summary>
		[DispId(3056)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Bone_SwapHierarchyOrder([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndexA, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndexB);
		
		/// <summary>
		/// ParentIndex is another bone index of the same model, passed as an unsigned 32-bit value.
		/// </summary>
		[DispId(3057)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Bone_SetParentIndex([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex, [In] [MarshalAs(UnmanagedType.U4)] int ParentIndex);
		
		/// <summary>
		/// Returns the parent bone index stored by Model_Bone_SetParentIndex.
		/// </summary>
		[DispId(3058)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_Bone_GetParentIndex([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex);
		
		/// <summary>
		/// Stores the bone's length as a float.
		/// </summary>
		[DispId(3059)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Bone_SetLength([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex, [In] [MarshalAs(UnmanagedType.R4)] float Length);
		
		/// <summary>
		/// Returns the bone length as a float.
		/// </summary>
		[DispId(3060)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Model_Bone_GetLength([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex);
		
		/// <summary>
		/// Places the bone in object space; Model_Bone_SetParentSpacePos places the same bone
		/// relative to its parent.
		/// </summary>
		[DispId(3061)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Bone_SetObjectSpacePos([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Leaves the object-space bone position in the first three registers.
		/// </summary>
		[DispId(3062)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Bone_GetObjectSpacePos_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex);
		
		/// <summary>
		/// Places the bone relative to its parent rather than in object space.
		/// </summary>
		[DispId(3063)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Bone_SetParentSpacePos([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Leaves the parent-space position in the first three registers.
		/// </summary>
		[DispId(3064)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Bone_GetParentSpacePos_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex);
		
		/// <summary>
		/// Bones are oriented through their Y and Z axes only; no call here sets a bone X axis.
		/// </summary>
		[DispId(3065)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Bone_SetYAxis([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Leaves the bone's Y axis in the first three registers.
		/// </summary>
		[DispId(3066)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Bone_GetYAxis_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex);
		
		/// <summary>
		/// Second of the two orientation axes a bone stores.
		/// </summary>
		[DispId(3067)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Bone_SetZAxis([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Leaves the bone's Z axis in the first three registers.
		/// </summary>
		[DispId(3068)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Bone_GetZAxis_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex);
		
		/// <summary>
		/// Removes a bone. The PreserveOrder variant exists alongside it, so this form may move
		/// other bones to new indexes.
		/// </summary>
		[DispId(3069)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Bone_Delete([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex);
		
		/// <summary>
		/// Removes a bone and shifts later bones down one index. Parent indexes above the removed
		/// bone then refer to different positions.
		/// </summary>
		[DispId(3070)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Bone_Delete_PreserveOrder([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex);
		
		/// <summary>
		/// Stores four floats of bone data on one triangle corner, read back by
		/// Model_Part_Vertice_GetBoneData_OutV4.
		/// </summary>
		[DispId(3071)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_Vertice_SetBoneData([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TriangleIndex, [In] [MarshalAs(UnmanagedType.U4)] int VerticeIndex, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z, [In] [MarshalAs(UnmanagedType.R4)] float W);
		
		/// <summary>
		/// Leaves the corner's four bone-data floats in the first four registers.
		/// </summary>
		[DispId(3072)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Part_Vertice_GetBoneData_OutV4([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int PartIndex, [In] [MarshalAs(UnmanagedType.U4)] int TriangleIndex, [In] [MarshalAs(UnmanagedType.U4)] int VerticeIndex);
		
		/// <summary>
		/// Returns the model's bounding sphere radius as a float.
		/// </summary>
		[DispId(3073)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Model_GetBoundingSphereRadius([In] [MarshalAs(UnmanagedType.U4)] int Model);
		
		/// <summary>
		/// Returns the bound multiplier stored by Model_SetBoundMultiplier.
		/// </summary>
		[DispId(3074)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Model_GetBoundMultiplier([In] [MarshalAs(UnmanagedType.U4)] int Model);
		
		/// <summary>
		/// Stores a float multiplier for the model's bounds.
		/// </summary>
		[DispId(3075)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_SetBoundMultiplier([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.R4)] float Multiplier);
		
		/// <summary>
		/// Leaves the box minimum in the first three registers. It must be read before
		/// Model_GetBoundingBoxMaximum_OutV3 runs, because that call writes the same registers.
		/// </summary>
		[DispId(3076)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_GetBoundingBoxMinimum_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Model);
		
		/// <summary>
		/// Leaves the box maximum in the first three registers, replacing any minimum still there.
		/// </summary>
		[DispId(3077)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_GetBoundingBoxMaximum_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Model);
		
		/// <summary>
		/// Stores three free floats on the bone, read back by Model_Bone_GetUserData_OutV3.
		/// </summary>
		[DispId(3078)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Bone_SetUserData([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Leaves the bone's three user floats in the first three registers.
		/// </summary>
		[DispId(3079)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Bone_GetUserData_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex);
		
		/// <summary>
		/// Adds a shape of type code ShapeType, named by the string buffer, and returns its index
		/// within the model.
		/// </summary>
		[DispId(3080)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_Shape_Create_InSB([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeType);
		
		/// <summary>
		/// Writes the shape's name into the string buffer.
		/// </summary>
		[DispId(3081)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_GetName_OutSB([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex);
		
		/// <summary>
		/// Renames the shape to the text in the string buffer.
		/// </summary>
		[DispId(3082)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_SetName_InSB([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex);
		
		/// <summary>
		/// Removes a shape. The PreserveOrder variant exists alongside it, so the remaining shapes
		/// may move to other indexes.
		/// </summary>
		[DispId(3083)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_Delete([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex);
		
		/// <summary>
		/// Removes a shape and shifts later shapes down one index.
		/// </summary>
		[DispId(3084)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_Delete_PreserveOrder([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex);
		
		/// <summary>
		/// Valid ShapeIndex values run from 0 to this count minus one.
		/// </summary>
		[DispId(3085)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_GetNumberOfShapes([In] [MarshalAs(UnmanagedType.U4)] int Model);
		
		/// <summary>
		/// Sets the shape's position; unlike a bone, a shape has X, Y and Z axes set separately.
		/// </summary>
		[DispId(3086)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_SetPos([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Leaves the shape position in the first three registers.
		/// </summary>
		[DispId(3087)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_GetPos_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex);
		
		/// <summary>
		/// First of the shape's three axis vectors.
		/// </summary>
		[DispId(3088)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_SetXAxis([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Leaves the shape's X axis in the first three registers.
		/// </summary>
		[DispId(3089)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_GetXAxis_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex);
		
		/// <summary>
		/// Second of the shape's three axis vectors.
		/// </summary>
		[DispId(3090)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_SetYAxis([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Leaves the shape's Y axis in the first three registers.
		/// </summary>
		[DispId(3091)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_GetYAxis_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex);
		
		/// <summary>
		/// Third of the shape's three axis vectors.
		/// </summary>
		[DispId(3092)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_SetZAxis([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Leaves the shape's Z axis in the first three registers.
		/// </summary>
		[DispId(3093)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_GetZAxis_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex);
		
		/// <summary>
		/// Changes the type code that Model_Shape_Create_InSB set; the codes are the engine's.
		/// </summary>
		[DispId(3094)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_SetShapeType([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex, [In] [MarshalAs(UnmanagedType.U4)] int ShapeType);
		
		/// <summary>
		/// Returns the shape's type code.
		/// </summary>
		[DispId(3095)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_Shape_GetShapeType([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex);
		
		/// <summary>
		/// Stores a collision type code, separate from the shape type.
		/// </summary>
		[DispId(3096)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_SetCollisionType([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex, [In] [MarshalAs(UnmanagedType.U4)] int CollisionType);
		
		/// <summary>
		/// Returns the collision type code.
		/// </summary>
		[DispId(3097)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_Shape_GetCollisionType([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex);
		
		/// <summary>
		/// Stores the shape radius.
		/// </summary>
		[DispId(3098)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_SetRadius([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex, [In] [MarshalAs(UnmanagedType.R4)] float Radius);
		
		/// <summary>
		/// Returns the shape radius.
		/// </summary>
		[DispId(3099)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Model_Shape_GetRadius([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex);
		
		/// <summary>
		/// Stores half the width, so the full extent is twice the value; 0.5 gives a width of 1.
		/// </summary>
		[DispId(3100)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_SetHalfWidth([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex, [In] [MarshalAs(UnmanagedType.R4)] float HalfWidth);
		
		/// <summary>
		/// Returns the half width.
		/// </summary>
		[DispId(3101)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Model_Shape_GetHalfWidth([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex);
		
		/// <summary>
		/// Stores half the height.
		/// </summary>
		[DispId(3102)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_SetHalfHeight([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex, [In] [MarshalAs(UnmanagedType.R4)] float HalfHeight);
		
		/// <summary>
		/// Returns the half height.
		/// </summary>
		[DispId(3103)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Model_Shape_GetHalfHeight([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex);
		
		/// <summary>
		/// Stores half the depth.
		/// </summary>
		[DispId(3104)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_SetHalfDepth([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex, [In] [MarshalAs(UnmanagedType.R4)] float HalfDepth);
		
		/// <summary>
		/// Returns the half depth.
		/// </summary>
		[DispId(3105)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Model_Shape_GetHalfDepth([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex);
		
		/// <summary>
		/// Valid PointIndex values run from 0 to this count minus one.
		/// </summary>
		[DispId(3106)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_Shape_GetNumberOfPoints([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex);
		
		/// <summary>
		/// Leaves point PointIndex in the first three registers.
		/// </summary>
		[DispId(3107)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_GetPoint_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex, [In] [MarshalAs(UnmanagedType.U4)] int PointIndex);
		
		/// <summary>
		/// Overwrites an existing point. Model_Shape_InsertPoint is the call that adds one.
		/// </summary>
		[DispId(3108)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_SetPoint([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex, [In] [MarshalAs(UnmanagedType.U4)] int PointIndex, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Adds a point and returns its index within the shape.
		/// </summary>
		[DispId(3109)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Model_Shape_InsertPoint([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Removes a point; the PreserveOrder variant exists alongside it, so later points may
		/// move.
		/// </summary>
		[DispId(3110)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_DeletePoint([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex, [In] [MarshalAs(UnmanagedType.U4)] int PointIndex);
		
		/// <summary>
		/// Removes a point and shifts later points down one index.
		/// </summary>
		[DispId(3111)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_DeletePoint_PreserveOrder([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex, [In] [MarshalAs(UnmanagedType.U4)] int PointIndex);
		
		/// <summary>
		/// Exchanges the places of two shapes, so their indexes trade.
		/// </summary>
		[DispId(3112)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_SwapOrder([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndexA, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndexB);
		
		/// <summary>
		/// Exchanges the places of two points within one shape.
		/// </summary>
		[DispId(3113)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Model_Shape_SwapPointOrder([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int ShapeIndex, [In] [MarshalAs(UnmanagedType.U4)] int PointIndexA, [In] [MarshalAs(UnmanagedType.U4)] int PointIndexB);
		
		/// <summary>
		/// Stores four floats in slot Index of the instance, read back by
		/// Instance_GetUserDefinedData_OutV4.
		/// </summary>
		[DispId(4000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_SetUserDefinedData([In] [MarshalAs(UnmanagedType.U4)] int Instance, [In] [MarshalAs(UnmanagedType.U4)] int Index, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z, [In] [MarshalAs(UnmanagedType.R4)] float W);
		
		/// <summary>
		/// Leaves slot Index of the instance in the first four registers.
		/// </summary>
		[DispId(4001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_GetUserDefinedData_OutV4([In] [MarshalAs(UnmanagedType.U4)] int Instance, [In] [MarshalAs(UnmanagedType.U4)] int Index);
		
		/// <summary>
		/// Returns a new instance handle that refers to Model. Instance_Delete releases it, and
		/// Instance_ReplaceModel later switches the model it uses.
		/// </summary>
		[DispId(4002)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Instance_Create([In] [MarshalAs(UnmanagedType.U4)] int Model);
		
		/// <summary>
		/// Points the instance at another model while keeping the same instance handle.
		/// </summary>
		[DispId(4003)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_ReplaceModel([In] [MarshalAs(UnmanagedType.U4)] int Instance, [In] [MarshalAs(UnmanagedType.U4)] int Model);
		
		/// <summary>
		/// Sets the instance position, read back by Instance_GetPosition_OutV3.
		/// </summary>
		[DispId(4004)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_SetPosition([In] [MarshalAs(UnmanagedType.U4)] int Instance, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Sets the X axis of the instance's orientation.
		/// </summary>
		[DispId(4005)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_SetXAxis([In] [MarshalAs(UnmanagedType.U4)] int Instance, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Sets the Y axis of the instance's orientation.
		/// </summary>
		[DispId(4006)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_SetYAxis([In] [MarshalAs(UnmanagedType.U4)] int Instance, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Sets the Z axis of the instance's orientation.
		/// </summary>
		[DispId(4007)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_SetZAxis([In] [MarshalAs(UnmanagedType.U4)] int Instance, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Leaves the instance position in the first three registers.
		/// </summary>
		[DispId(4008)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_GetPosition_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Instance);
		
		/// <summary>
		/// Leaves the instance X axis in the first three registers.
		/// </summary>
		[DispId(4009)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_GetXAxis_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Instance);
		
		/// <summary>
		/// Leaves the instance Y axis in the first three registers.
		/// </summary>
		[DispId(4010)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_GetYAxis_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Instance);
		
		/// <summary>
		/// Leaves the instance Z axis in the first three registers.
		/// </summary>
		[DispId(4011)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_GetZAxis_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Instance);
		
		/// <summary>
		/// Sets visibility per shader channel. Camera_RenderScene receives a ShaderChannel, so an
		/// instance can be drawn in one pass and hidden in another.
		/// </summary>
		[DispId(4012)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_SetVisibility([In] [MarshalAs(UnmanagedType.U4)] int Instance, [In] [MarshalAs(UnmanagedType.U4)] int ShaderChannel, [In] [MarshalAs(UnmanagedType.U4)] int Visible);
		
		/// <summary>
		/// Returns the visibility flag of the instance for that shader channel.
		/// </summary>
		[DispId(4013)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Instance_GetVisibility([In] [MarshalAs(UnmanagedType.U4)] int Instance, [In] [MarshalAs(UnmanagedType.U4)] int ShaderChannel);
		
		/// <summary>
		/// The flag is passed as an unsigned integer, 0 or nonzero.
		/// </summary>
		[DispId(4014)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_SetMirrored([In] [MarshalAs(UnmanagedType.U4)] int Instance, [In] [MarshalAs(UnmanagedType.U4)] int Mirrored);
		
		/// <summary>
		/// Returns the mirrored flag as an unsigned integer.
		/// </summary>
		[DispId(4015)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Instance_GetMirrored([In] [MarshalAs(UnmanagedType.U4)] int Instance);
		
		/// <summary>
		/// Releases the instance handle; the model it used keeps its own handle.
		/// </summary>
		[DispId(4016)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_Delete([In] [MarshalAs(UnmanagedType.U4)] int Instance);
		
		/// <summary>
		/// Stores an RGBA colour on the instance. Camera_RenderInstance instead takes its colour as
		/// arguments.
		/// </summary>
		[DispId(4017)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_SetColor([In] [MarshalAs(UnmanagedType.U4)] int Instance, [In] [MarshalAs(UnmanagedType.R4)] float Red, [In] [MarshalAs(UnmanagedType.R4)] float Green, [In] [MarshalAs(UnmanagedType.R4)] float Blue, [In] [MarshalAs(UnmanagedType.R4)] float Alpha);
		
		/// <summary>
		/// Leaves the instance colour in the first four registers.
		/// </summary>
		[DispId(4018)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_GetColor_OutV4([In] [MarshalAs(UnmanagedType.U4)] int Instance);
		
		/// <summary>
		/// Leaves the instance's 4x4 placement in all sixteen registers, GetX1 through GetW4.
		/// </summary>
		[DispId(4019)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_Get4x4System_OutM4([In] [MarshalAs(UnmanagedType.U4)] int Instance);
		
		/// <summary>
		/// Fills OverrideChannel for this instance with either a draw surface or a texture handle.
		/// Model_Part_SetTextureOverride decides which part channels read from it.
		/// </summary>
		[DispId(4020)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_SetTextureOverride([In] [MarshalAs(UnmanagedType.U4)] int Instance, [In] [MarshalAs(UnmanagedType.U4)] int OverrideChannel, [In] [MarshalAs(UnmanagedType.U4)] int DrawSurfaceOrTexture);
		
		/// <summary>
		/// Returns the surface or texture handle in that override channel.
		/// </summary>
		[DispId(4021)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Instance_GetTextureOverride([In] [MarshalAs(UnmanagedType.U4)] int Instance, [In] [MarshalAs(UnmanagedType.U4)] int OverrideChannel);
		
		/// <summary>
		/// Sets an integer detail level. Instance_SetDetailLevel_Float takes a fractional value,
		/// and parts are limited by their min and max detail levels.
		/// </summary>
		[DispId(4022)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_SetDetailLevel([In] [MarshalAs(UnmanagedType.U4)] int Instance, [In] [MarshalAs(UnmanagedType.U4)] int DetailLevel);
		
		/// <summary>
		/// Returns the integer detail level.
		/// </summary>
		[DispId(4023)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Instance_GetDetailLevel([In] [MarshalAs(UnmanagedType.U4)] int Instance);
		
		/// <summary>
		/// Turns automatic detail selection on or off. Enviroment_UpdateAutomaticDetailLevels works
		/// on instances with this flag set.
		/// </summary>
		[DispId(4024)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_SetAutoDetailLevel([In] [MarshalAs(UnmanagedType.U4)] int Instance, [In] [MarshalAs(UnmanagedType.U4)] int AutoDetailLevel);
		
		/// <summary>
		/// Returns the automatic-detail flag.
		/// </summary>
		[DispId(4025)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Instance_GetAutoDetailLevel([In] [MarshalAs(UnmanagedType.U4)] int Instance);
		
		/// <summary>
		/// Gives the instance a bone frame handle from BoneFrame_CreateEmpty or
		/// BoneFrame_CreateFromDefaultPose.
		/// </summary>
		[DispId(4026)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_AssignBoneFrame([In] [MarshalAs(UnmanagedType.U4)] int Instance, [In] [MarshalAs(UnmanagedType.U4)] int BoneFrame);
		
		/// <summary>
		/// Copies the body's placement once. UseLocalScaling is a 0-or-nonzero flag that decides
		/// whether the collision shape's local scaling is applied too.
		/// </summary>
		[DispId(4027)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_PlaceAtRigidBody([In] [MarshalAs(UnmanagedType.U4)] int Instance, [In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.U4)] int UseLocalScaling);
		
		/// <summary>
		/// Like Instance_PlaceAtRigidBody, but places the instance at the body's state shifted by
		/// TimeOffset.
		/// </summary>
		[DispId(4028)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_PlaceAtRigidBody_Interpolated([In] [MarshalAs(UnmanagedType.U4)] int Instance, [In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float TimeOffset, [In] [MarshalAs(UnmanagedType.U4)] int UseLocalScaling);
		
		/// <summary>
		/// Records a lasting link to the body. Physics_LetInstancesFollowRigidBodies later moves
		/// every linked instance in one call.
		/// </summary>
		[DispId(4029)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_FollowRigidBody([In] [MarshalAs(UnmanagedType.U4)] int Instance, [In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.U4)] int UseLocalScaling);
		
		/// <summary>
		/// Returns the body handle recorded by Instance_FollowRigidBody.
		/// </summary>
		[DispId(4030)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Instance_GetFollowedRigidBody([In] [MarshalAs(UnmanagedType.U4)] int Instance);
		
		/// <summary>
		/// Fractional form of Instance_SetDetailLevel.
		/// </summary>
		[DispId(4031)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Instance_SetDetailLevel_Float([In] [MarshalAs(UnmanagedType.U4)] int Instance, [In] [MarshalAs(UnmanagedType.R4)] float DetailLevel);
		
		/// <summary>
		/// Returns the detail level as a float.
		/// </summary>
		[DispId(4032)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Instance_GetDetailLevel_Float([In] [MarshalAs(UnmanagedType.U4)] int Instance);
		
		/// <summary>
		/// Draws the scene from InputCamera into OutputSurface, such as the handle from
		/// DrawSurface_GetFinalOutput. Only instances visible on ShaderChannel take part.
		/// </summary>
		[DispId(5000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Camera_RenderScene([In] [MarshalAs(UnmanagedType.U4)] int InputCamera, [In] [MarshalAs(UnmanagedType.U4)] int OutputSurface, [In] [MarshalAs(UnmanagedType.U4)] int ShaderChannel);
		
		/// <summary>
		/// Returns a new camera handle that Camera_Delete releases.
		/// </summary>
		[DispId(5001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Camera_Create();
		
		/// <summary>
		/// Sets the field of view horizontally, in radians.
		/// </summary>
		[DispId(5002)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Camera_SetHorizontalFOV_InRadians([In] [MarshalAs(UnmanagedType.U4)] int Camera, [In] [MarshalAs(UnmanagedType.R4)] float FOV);
		
		/// <summary>
		/// Sets the field of view vertically; Camera_IsFieldOfViewVertical reports which direction
		/// was set last.
		/// </summary>
		[DispId(5003)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Camera_SetVerticalFOV_InRadians([In] [MarshalAs(UnmanagedType.U4)] int Camera, [In] [MarshalAs(UnmanagedType.R4)] float FOV);
		
		/// <summary>
		/// Degree form of the horizontal setter; 90 degrees equals pi/2, about 1.5708 radians.
		/// </summary>
		[DispId(5004)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Camera_SetHorizontalFOV_InDegrees([In] [MarshalAs(UnmanagedType.U4)] int Camera, [In] [MarshalAs(UnmanagedType.R4)] float FOV);
		
		/// <summary>
		/// Degree form of the vertical setter.
		/// </summary>
		[DispId(5005)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Camera_SetVerticalFOV_InDegrees([In] [MarshalAs(UnmanagedType.U4)] int Camera, [In] [MarshalAs(UnmanagedType.R4)] float FOV);
		
		/// <summary>
		/// Places the camera from a position, a target point and an up vector.
		/// Camera_GetPosition_OutV3, Camera_GetTarget_OutV3 and Camera_GetUp_OutV3 return them
		/// separately.
		/// </summary>
		[DispId(5006)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Camera_Place([In] [MarshalAs(UnmanagedType.U4)] int Camera, [In] [MarshalAs(UnmanagedType.R4)] float Position_X, [In] [MarshalAs(UnmanagedType.R4)] float Position_Y, [In] [MarshalAs(UnmanagedType.R4)] float Position_Z, [In] [MarshalAs(UnmanagedType.R4)] float Target_X, [In] [MarshalAs(UnmanagedType.R4)] float Target_Y, [In] [MarshalAs(UnmanagedType.R4)] float Target_Z, [In] [MarshalAs(UnmanagedType.R4)] float Up_X, [In] [MarshalAs(UnmanagedType.R4)] float Up_Y, [In] [MarshalAs(UnmanagedType.R4)] float Up_Z);
		
		/// <summary>
		/// Leaves the camera position in the first three registers.
		/// </summary>
		[DispId(5007)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Camera_GetPosition_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Camera);
		
		/// <summary>
		/// Leaves the camera target in the first three registers.
		/// </summary>
		[DispId(5008)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Camera_GetTarget_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Camera);
		
		/// <summary>
		/// Leaves the camera up vector in the first three registers.
		/// </summary>
		[DispId(5009)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Camera_GetUp_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Camera);
		
		/// <summary>
		/// Releases the camera handle.
		/// </summary>
		[DispId(5010)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Camera_Delete([In] [MarshalAs(UnmanagedType.U4)] int Camera);
		
		/// <summary>
		/// Returns the field of view in radians, along whichever axis Camera_IsFieldOfViewVertical
		/// reports.
		/// </summary>
		[DispId(5011)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Camera_GetFieldOfViewInRadians([In] [MarshalAs(UnmanagedType.U4)] int Camera);
		
		/// <summary>
		/// Returns the same field of view in degrees.
		/// </summary>
		[DispId(5012)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Camera_GetFieldOfViewInDegrees([In] [MarshalAs(UnmanagedType.U4)] int Camera);
		
		/// <summary>
		/// Returns nonzero when the field of view is measured vertically.
		/// </summary>
		[DispId(5013)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Camera_IsFieldOfViewVertical([In] [MarshalAs(UnmanagedType.U4)] int Camera);
		
		/// <summary>
		/// Leaves the camera's 4x4 system in all sixteen registers.
		/// </summary>
		[DispId(5014)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Camera_Get4x4System_OutM4([In] [MarshalAs(UnmanagedType.U4)] int Camera);
		
		/// <summary>
		/// Attaches a plane given by normal NX, NY, NZ and distance D, with a RefractiveMultiplier.
		/// Camera_GetCuttingPlane_OutV4 returns the four plane values, and the multiplier has its
		/// own getter.
		/// </summary>
		[DispId(5015)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Camera_GiveCuttingPlane([In] [MarshalAs(UnmanagedType.U4)] int Camera, [In] [MarshalAs(UnmanagedType.R4)] float NX, [In] [MarshalAs(UnmanagedType.R4)] float NY, [In] [MarshalAs(UnmanagedType.R4)] float NZ, [In] [MarshalAs(UnmanagedType.R4)] float D, [In] [MarshalAs(UnmanagedType.R4)] float RefractiveMultiplier);
		
		/// <summary>
		/// Removes the cutting plane; Camera_HasCuttingPlane then reports 0.
		/// </summary>
		[DispId(5016)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Camera_RemoveCuttingPlane([In] [MarshalAs(UnmanagedType.U4)] int Camera);
		
		/// <summary>
		/// Returns nonzero while the camera has a cutting plane.
		/// </summary>
		[DispId(5017)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Camera_HasCuttingPlane([In] [MarshalAs(UnmanagedType.U4)] int Camera);
		
		/// <summary>
		/// Leaves NX, NY, NZ and D in the first four registers.
		/// </summary>
		[DispId(5018)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Camera_GetCuttingPlane_OutV4([In] [MarshalAs(UnmanagedType.U4)] int Camera);
		
		/// <summary>
		/// Returns the multiplier given to Camera_GiveCuttingPlane.
		/// </summary>
		[DispId(5019)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Camera_GetRefractiveMultiplier([In] [MarshalAs(UnmanagedType.U4)] int Camera);
		
		/// <summary>
		/// Returns nonzero for an orthogonal camera.
		/// </summary>
		[DispId(5020)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Camera_IsOrthogonal([In] [MarshalAs(UnmanagedType.U4)] int Camera);
		
		/// <summary>
		/// Switches the projection with a 0-or-nonzero flag.
		/// </summary>
		[DispId(5021)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Camera_SetOrthogonal([In] [MarshalAs(UnmanagedType.U4)] int Camera, [In] [MarshalAs(UnmanagedType.U4)] int Orthogonal);
		
		/// <summary>
		/// Returns the camera half width.
		/// </summary>
		[DispId(5022)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Camera_GetHalfWidth([In] [MarshalAs(UnmanagedType.U4)] int Camera);
		
		/// <summary>
		/// Stores the camera half width; the full width is twice the value.
		/// </summary>
		[DispId(5023)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Camera_SetHalfWidth([In] [MarshalAs(UnmanagedType.U4)] int Camera, [In] [MarshalAs(UnmanagedType.R4)] float HalfWidth);
		
		/// <summary>
		/// Returns the camera half height.
		/// </summary>
		[DispId(5024)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Camera_GetHalfHeight([In] [MarshalAs(UnmanagedType.U4)] int Camera);
		
		/// <summary>
		/// Stores the camera half height.
		/// </summary>
		[DispId(5025)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Camera_SetHalfHeight([In] [MarshalAs(UnmanagedType.U4)] int Camera, [In] [MarshalAs(UnmanagedType.R4)] float HalfHeight);
		
		/// <summary>
		/// Leaves the camera direction in the first three registers.
		/// </summary>
		[DispId(5026)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Camera_GetDirection_OutV3([In] [MarshalAs(UnmanagedType.U4)] int Camera);
		
		/// <summary>
		/// Returns the visibility flag of debug view DebugViewIndex for this camera.
		/// </summary>
		[DispId(5027)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Camera_GetDebugViewVisibility([In] [MarshalAs(UnmanagedType.U4)] int Camera, [In] [MarshalAs(UnmanagedType.U4)] int DebugViewIndex);
		
		/// <summary>
		/// Shows or hides one debug view for this camera.
		/// </summary>
		[DispId(5028)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Camera_SetDebugViewVisibility([In] [MarshalAs(UnmanagedType.U4)] int Camera, [In] [MarshalAs(UnmanagedType.U4)] int DebugViewIndex, [In] [MarshalAs(UnmanagedType.U4)] int Visible);
		
		/// <summary>
		/// Draws a single instance with per-call choices: a material shader override, a filter
		/// index, a rendering method, a depth-buffer flag, an RGBA colour and one Part. None of
		/// these change the instance's stored settings.
		/// </summary>
		[DispId(5029)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Camera_RenderInstance([In] [MarshalAs(UnmanagedType.U4)] int InputCamera, [In] [MarshalAs(UnmanagedType.U4)] int OutputSurface, [In] [MarshalAs(UnmanagedType.U4)] int Instance, [In] [MarshalAs(UnmanagedType.U4)] int MaterialShaderOverride, [In] [MarshalAs(UnmanagedType.U4)] int FilterIndex, [In] [MarshalAs(UnmanagedType.U4)] int RenderingMethod, [In] [MarshalAs(UnmanagedType.U4)] int UseDepthBuffer, [In] [MarshalAs(UnmanagedType.R4)] float InstanceColor_Red, [In] [MarshalAs(UnmanagedType.R4)] float InstanceColor_Green, [In] [MarshalAs(UnmanagedType.R4)] float InstanceColor_Blue, [In] [MarshalAs(UnmanagedType.R4)] float InstanceColor_Alpha, [In] [MarshalAs(UnmanagedType.U4)] int Part);
		
		/// <summary>
		/// Loads a shader from the path in the string buffer as a material shader, for use with
		/// Model_Part_SetShader and Shader_UseAsDefaultMaterialShader.
		/// </summary>
		[DispId(6000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Shader_LoadAsMaterial_InSB();
		
		/// <summary>
		/// Loads a post-effect shader for PostEffect_RenderShader.
		/// </summary>
		[DispId(6001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Shader_LoadAsPostEffect_InSB();
		
		/// <summary>
		/// Writes the shader's file name into the string buffer.
		/// </summary>
		[DispId(6002)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Shader_GetFilename_OutSB([In] [MarshalAs(UnmanagedType.U4)] int Shader);
		
		/// <summary>
		/// Takes only the shader handle and returns nothing.
		/// </summary>
		[DispId(6003)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Shader_Unlock([In] [MarshalAs(UnmanagedType.U4)] int Shader);
		
		/// <summary>
		/// Makes MaterialShader the default material shader.
		/// </summary>
		[DispId(6004)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Shader_UseAsDefaultMaterialShader([In] [MarshalAs(UnmanagedType.U4)] int MaterialShader);
		
		/// <summary>
		/// Stores a global time value shared by shaders, read back by Shader_GetGlobalTime.
		/// </summary>
		[DispId(6005)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Shader_SetGlobalTime([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Returns the value last stored by Shader_SetGlobalTime.
		/// </summary>
		[DispId(6006)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Shader_GetGlobalTime();
		
		/// <summary>
		/// Loads a draw shader for Draw_RenderQuad's DrawShader argument.
		/// </summary>
		[DispId(6007)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Shader_LoadAsDrawShader_InSB();
		
		/// <summary>
		/// Returns the handle of the final output surface, usable wherever an OutputSurface is
		/// taken.
		/// </summary>
		[DispId(7000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int DrawSurface_GetFinalOutput();
		
		/// <summary>
		/// Creates a surface of fixed pixel size with numberOfDepthBuffers depth buffers, plus an
		/// extra colour buffer when useExtraColorBuffer is nonzero.
		/// </summary>
		[DispId(7001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int DrawSurface_CreateFixed([In] [MarshalAs(UnmanagedType.U4)] int newWidth, [In] [MarshalAs(UnmanagedType.U4)] int newHeight, [In] [MarshalAs(UnmanagedType.U4)] int numberOfDepthBuffers, [In] [MarshalAs(UnmanagedType.U4)] int useExtraColorBuffer);
		
		/// <summary>
		/// Creates a surface sized by multipliers and signed adders rather than fixed pixels; the
		/// adders are I4, so negative offsets are allowed. DrawSurface_IsAutoSized reports this
		/// kind.
		/// </summary>
		[DispId(7002)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int DrawSurface_CreateAutoSized([In] [MarshalAs(UnmanagedType.R4)] float widthMultiplier, [In] [MarshalAs(UnmanagedType.R4)] float heightMultiplier, [In] [MarshalAs(UnmanagedType.I4)] int widthAdder, [In] [MarshalAs(UnmanagedType.I4)] int heightAdder, [In] [MarshalAs(UnmanagedType.U4)] int numberOfDepthBuffers, [In] [MarshalAs(UnmanagedType.U4)] int useExtraColorBuffer);
		
		/// <summary>
		/// Releases the draw surface handle.
		/// </summary>
		[DispId(7003)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void DrawSurface_Delete([In] [MarshalAs(UnmanagedType.U4)] int DrawSurface);
		
		/// <summary>
		/// Returns the surface width in pixels.
		/// </summary>
		[DispId(7004)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int DrawSurface_GetWidth([In] [MarshalAs(UnmanagedType.U4)] int DrawSurface);
		
		/// <summary>
		/// Returns the surface height in pixels.
		/// </summary>
		[DispId(7005)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int DrawSurface_GetHeight([In] [MarshalAs(UnmanagedType.U4)] int DrawSurface);
		
		/// <summary>
		/// Returns nonzero for a surface made by DrawSurface_CreateAutoSized.
		/// </summary>
		[DispId(7006)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int DrawSurface_IsAutoSized([In] [MarshalAs(UnmanagedType.U4)] int DrawSurface);
		
		/// <summary>
		/// Returns the depth buffer count given at creation.
		/// </summary>
		[DispId(7007)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int DrawSurface_GetNumberOfDepthBuffers([In] [MarshalAs(UnmanagedType.U4)] int DrawSurface);
		
		/// <summary>
		/// Returns nonzero if the surface was created with an extra colour buffer.
		/// </summary>
		[DispId(7008)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int DrawSurface_HasExtraColorBuffer([In] [MarshalAs(UnmanagedType.U4)] int DrawSurface);
		
		/// <summary>
		/// Leaves the RGBA of pixel X, Y in the first four registers. The coordinates are unsigned,
		/// unlike the signed ones of the CPUSurface readers.
		/// </summary>
		[DispId(7009)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void DrawSurface_GetPixelColor_OutV4([In] [MarshalAs(UnmanagedType.U4)] int DrawSurface, [In] [MarshalAs(UnmanagedType.U4)] int X, [In] [MarshalAs(UnmanagedType.U4)] int Y);
		
		/// <summary>
		/// Saves the surface to the path in the string buffer and returns an unsigned status value.
		/// </summary>
		[DispId(7010)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int DrawSurface_SaveToFile_InSB([In] [MarshalAs(UnmanagedType.U4)] int DrawSurface);
		
		/// <summary>
		/// Fills the whole surface with one RGBA colour.
		/// </summary>
		[DispId(7011)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void DrawSurface_FillWithColor([In] [MarshalAs(UnmanagedType.U4)] int DrawSurface, [In] [MarshalAs(UnmanagedType.R4)] float Red, [In] [MarshalAs(UnmanagedType.R4)] float Green, [In] [MarshalAs(UnmanagedType.R4)] float Blue, [In] [MarshalAs(UnmanagedType.R4)] float Alpha);
		
		/// <summary>
		/// Writes one pixel at unsigned coordinates.
		/// </summary>
		[DispId(7012)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void DrawSurface_SetPixelColor([In] [MarshalAs(UnmanagedType.U4)] int DrawSurface, [In] [MarshalAs(UnmanagedType.U4)] int X, [In] [MarshalAs(UnmanagedType.U4)] int Y, [In] [MarshalAs(UnmanagedType.R4)] float Red, [In] [MarshalAs(UnmanagedType.R4)] float Green, [In] [MarshalAs(UnmanagedType.R4)] float Blue, [In] [MarshalAs(UnmanagedType.R4)] float Alpha);
		
		/// <summary>
		/// Clears the surface's depth buffer.
		/// </summary>
		[DispId(7013)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void DrawSurface_ClearDepthBuffer([In] [MarshalAs(UnmanagedType.U4)] int DrawSurface);
		
		/// <summary>
		/// Loads a texture from the path in the string buffer and returns its handle.
		/// </summary>
		[DispId(8000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Texture_Load_InSB();
		
		/// <summary>
		/// Returns the texture width in pixels.
		/// </summary>
		[DispId(8001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Texture_GetWidth([In] [MarshalAs(UnmanagedType.U4)] int Texture);
		
		/// <summary>
		/// Returns the texture height in pixels.
		/// </summary>
		[DispId(8002)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Texture_GetHeight([In] [MarshalAs(UnmanagedType.U4)] int Texture);
		
		/// <summary>
		/// Writes the texture's file name into the string buffer.
		/// </summary>
		[DispId(8003)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Texture_GetFilename_OutSB([In] [MarshalAs(UnmanagedType.U4)] int Texture);
		
		/// <summary>
		/// Takes only the texture handle and returns nothing.
		/// </summary>
		[DispId(8004)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Texture_Unlock([In] [MarshalAs(UnmanagedType.U4)] int Texture);
		
		/// <summary>
		/// Makes this texture the default texture.
		/// </summary>
		[DispId(8005)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Texture_UseAsDefaultTexture([In] [MarshalAs(UnmanagedType.U4)] int Texture);
		
		/// <summary>
		/// Sets the atlas that the atlas spotlights read through their MinU, MaxU, MinV and MaxV
		/// rectangles.
		/// </summary>
		[DispId(8006)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Texture_UseAsLightProjectionAtlas([In] [MarshalAs(UnmanagedType.U4)] int Texture);
		
		/// <summary>
		/// Runs the PostEffect shader into OutputSurface, reading the inputs staged beforehand by
		/// PostEffect_GiveInputSurface and PostEffect_GiveInputVector.
		/// </summary>
		[DispId(9000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void PostEffect_RenderShader([In] [MarshalAs(UnmanagedType.U4)] int OutputSurface, [In] [MarshalAs(UnmanagedType.U4)] int PostEffect);
		
		/// <summary>
		/// Stages input slot Index with a draw surface or texture before PostEffect_RenderShader.
		/// SubresourceType chooses which part of that resource is read.
		/// </summary>
		[DispId(9001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void PostEffect_GiveInputSurface([In] [MarshalAs(UnmanagedType.U4)] int Index, [In] [MarshalAs(UnmanagedType.U4)] int DrawSurfaceOrTexture, [In] [MarshalAs(UnmanagedType.U4)] int SubresourceType);
		
		/// <summary>
		/// Stages four floats in input slot Index before the post effect runs.
		/// </summary>
		[DispId(9002)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void PostEffect_GiveInputVector([In] [MarshalAs(UnmanagedType.U4)] int Index, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z, [In] [MarshalAs(UnmanagedType.R4)] float W);
		
		/// <summary>
		/// Writes general debug text into the string buffer, listing at most MaxCountPerType
		/// entries of each kind.
		/// </summary>
		[DispId(10000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Debug_PrintGeneralData_OutSB([In] [MarshalAs(UnmanagedType.U4)] int MaxCountPerType);
		
		/// <summary>
		/// Returns the visible light count from the last render.
		/// </summary>
		[DispId(10001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Debug_GetLastNumberOfVisibleLightSources();
		
		/// <summary>
		/// Returns the culled light count from the last render.
		/// </summary>
		[DispId(10002)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Debug_GetLastNumberOfCulledLightSources();
		
		/// <summary>
		/// Returns the visible instance count from the last render.
		/// </summary>
		[DispId(10003)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Debug_GetLastNumberOfVisibleInstances();
		
		/// <summary>
		/// Returns the culled instance count from the last render.
		/// </summary>
		[DispId(10004)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Debug_GetLastNumberOfCulledInstances();
		
		/// <summary>
		/// Returns, as a float, how much of the depth atlas is allocated.
		/// </summary>
		[DispId(10005)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Debug_GetPartAllocatedOfDepthAtlas();
		
		/// <summary>
		/// Returns nonzero when a depth-atlas allocation was refused.
		/// </summary>
		[DispId(10006)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Debug_WasDepthAtlasAllocationDenied();
		
		/// <summary>
		/// Returns the number of pending engine messages.
		/// </summary>
		[DispId(11000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Message_GetCount();
		
		/// <summary>
		/// Writes message text into the string buffer; it takes no index.
		/// </summary>
		[DispId(11001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Message_GetContent_OutSB();
		
		/// <summary>
		/// Leaves the background RGBA in the first four registers.
		/// </summary>
		[DispId(12000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Enviroment_GetBackgroundColor_OutV4();
		
		/// <summary>
		/// Sets the background colour that Enviroment_GetBackgroundColor_OutV4 returns.
		/// </summary>
		[DispId(12001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Enviroment_SetBackgroundColor([In] [MarshalAs(UnmanagedType.R4)] float Red, [In] [MarshalAs(UnmanagedType.R4)] float Green, [In] [MarshalAs(UnmanagedType.R4)] float Blue, [In] [MarshalAs(UnmanagedType.R4)] float Alpha);
		
		/// <summary>
		/// Returns the far clip plane distance.
		/// </summary>
		[DispId(12002)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Enviroment_GetFarClipPlane();
		
		/// <summary>
		/// Sets the far clip plane distance.
		/// </summary>
		[DispId(12003)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Enviroment_SetFarClipPlane([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Returns the near clip plane distance.
		/// </summary>
		[DispId(12004)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Enviroment_GetNearClipPlane();
		
		/// <summary>
		/// Sets the near clip plane distance.
		/// </summary>
		[DispId(12005)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Enviroment_SetNearClipPlane([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Returns the maximum fog intensity.
		/// </summary>
		[DispId(12006)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Enviroment_GetMaxFogIntensity();
		
		/// <summary>
		/// Sets the maximum fog intensity.
		/// </summary>
		[DispId(12007)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Enviroment_SetMaxFogIntensity([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Returns the limit between the medium and high detail levels.
		/// </summary>
		[DispId(12008)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Enviroment_GetMediumHighDetailLimit();
		
		/// <summary>
		/// Sets the medium-to-high detail limit used by automatic detail.
		/// </summary>
		[DispId(12009)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Enviroment_SetMediumHighDetailLimit([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Returns the limit between the low and medium detail levels.
		/// </summary>
		[DispId(12010)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Enviroment_GetLowMediumDetailLimit();
		
		/// <summary>
		/// Sets the low-to-medium detail limit.
		/// </summary>
		[DispId(12011)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Enviroment_SetLowMediumDetailLimit([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Recomputes automatic detail levels from the point X, Y, Z using the two limits above,
		/// typically passing the viewer position.
		/// </summary>
		[DispId(12012)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Enviroment_UpdateAutomaticDetailLevels([In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Makes Instance the sky instance.
		/// </summary>
		[DispId(12013)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Enviroment_UseAsSkyInstance([In] [MarshalAs(UnmanagedType.U4)] int Instance);
		
		/// <summary>
		/// Leaves the ambient light RGB in the first three registers.
		/// </summary>
		[DispId(13000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_GetAmbientLight_OutV3();
		
		/// <summary>
		/// Sets the ambient light colour.
		/// </summary>
		[DispId(13001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_SetAmbientLight([In] [MarshalAs(UnmanagedType.R4)] float R, [In] [MarshalAs(UnmanagedType.R4)] float G, [In] [MarshalAs(UnmanagedType.R4)] float B);
		
		/// <summary>
		/// Creates a shadowless point light at a position with a radius and RGB colour, returning a
		/// handle that LightSource_Delete releases.
		/// </summary>
		[DispId(13002)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int LightSource_Create_Point_Shadowless([In] [MarshalAs(UnmanagedType.R4)] float Pos_X, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Y, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Z, [In] [MarshalAs(UnmanagedType.R4)] float Radius, [In] [MarshalAs(UnmanagedType.R4)] float R, [In] [MarshalAs(UnmanagedType.R4)] float G, [In] [MarshalAs(UnmanagedType.R4)] float B);
		
		/// <summary>
		/// Creates a shadowless sun light from a direction and colour, with no position or radius.
		/// </summary>
		[DispId(13003)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int LightSource_Create_Sun_Shadowless([In] [MarshalAs(UnmanagedType.R4)] float Dir_X, [In] [MarshalAs(UnmanagedType.R4)] float Dir_Y, [In] [MarshalAs(UnmanagedType.R4)] float Dir_Z, [In] [MarshalAs(UnmanagedType.R4)] float R, [In] [MarshalAs(UnmanagedType.R4)] float G, [In] [MarshalAs(UnmanagedType.R4)] float B);
		
		/// <summary>
		/// Creates a shadowless round spotlight from position, direction, up, radius and colour.
		/// WidthSlope and HeightSlope set how the cone widens.
		/// </summary>
		[DispId(13004)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int LightSource_Create_Spotlight_RoundAndSoft_Shadowless([In] [MarshalAs(UnmanagedType.R4)] float Pos_X, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Y, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Z, [In] [MarshalAs(UnmanagedType.R4)] float Dir_X, [In] [MarshalAs(UnmanagedType.R4)] float Dir_Y, [In] [MarshalAs(UnmanagedType.R4)] float Dir_Z, [In] [MarshalAs(UnmanagedType.R4)] float Up_X, [In] [MarshalAs(UnmanagedType.R4)] float Up_Y, [In] [MarshalAs(UnmanagedType.R4)] float Up_Z, [In] [MarshalAs(UnmanagedType.R4)] float Radius, [In] [MarshalAs(UnmanagedType.R4)] float R, [In] [MarshalAs(UnmanagedType.R4)] float G, [In] [MarshalAs(UnmanagedType.R4)] float B, [In] [MarshalAs(UnmanagedType.R4)] float WidthSlope, [In] [MarshalAs(UnmanagedType.R4)] float HeightSlope);
		
		/// <summary>
		/// Releases the light handle.
		/// </summary>
		[DispId(13005)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_Delete([In] [MarshalAs(UnmanagedType.U4)] int LightSource);
		
		/// <summary>
		/// Sets the light radius.
		/// </summary>
		[DispId(13006)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_SetRadius([In] [MarshalAs(UnmanagedType.U4)] int LightSource, [In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Returns the light radius.
		/// </summary>
		[DispId(13007)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float LightSource_GetRadius([In] [MarshalAs(UnmanagedType.U4)] int LightSource);
		
		/// <summary>
		/// Sets the light's near clip distance.
		/// </summary>
		[DispId(13008)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_SetNearClip([In] [MarshalAs(UnmanagedType.U4)] int LightSource, [In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Returns the light's near clip distance.
		/// </summary>
		[DispId(13009)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float LightSource_GetNearClip([In] [MarshalAs(UnmanagedType.U4)] int LightSource);
		
		/// <summary>
		/// Sets the spotlight width slope.
		/// </summary>
		[DispId(13010)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_SetWidthSlope([In] [MarshalAs(UnmanagedType.U4)] int LightSource, [In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Returns the width slope.
		/// </summary>
		[DispId(13011)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float LightSource_GetWidthSlope([In] [MarshalAs(UnmanagedType.U4)] int LightSource);
		
		/// <summary>
		/// Sets the spotlight height slope.
		/// </summary>
		[DispId(13012)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_SetHeightSlope([In] [MarshalAs(UnmanagedType.U4)] int LightSource, [In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Returns the height slope.
		/// </summary>
		[DispId(13013)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float LightSource_GetHeightSlope([In] [MarshalAs(UnmanagedType.U4)] int LightSource);
		
		/// <summary>
		/// Sets the light's RGB colour.
		/// </summary>
		[DispId(13014)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_SetColor([In] [MarshalAs(UnmanagedType.U4)] int LightSource, [In] [MarshalAs(UnmanagedType.R4)] float R, [In] [MarshalAs(UnmanagedType.R4)] float G, [In] [MarshalAs(UnmanagedType.R4)] float B);
		
		/// <summary>
		/// Leaves the light colour in the first three registers.
		/// </summary>
		[DispId(13015)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_GetColor_OutV3([In] [MarshalAs(UnmanagedType.U4)] int LightSource);
		
		/// <summary>
		/// Sets the light position.
		/// </summary>
		[DispId(13016)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_SetPos([In] [MarshalAs(UnmanagedType.U4)] int LightSource, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Leaves the light position in the first three registers.
		/// </summary>
		[DispId(13017)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_GetPos_OutV3([In] [MarshalAs(UnmanagedType.U4)] int LightSource);
		
		/// <summary>
		/// Orients the light by a direction and an up vector; LightSource_GetAxisSystem_OutM3
		/// returns the resulting axes.
		/// </summary>
		[DispId(13018)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_SetDirection([In] [MarshalAs(UnmanagedType.U4)] int LightSource, [In] [MarshalAs(UnmanagedType.R4)] float Dir_X, [In] [MarshalAs(UnmanagedType.R4)] float Dir_Y, [In] [MarshalAs(UnmanagedType.R4)] float Dir_Z, [In] [MarshalAs(UnmanagedType.R4)] float Up_X, [In] [MarshalAs(UnmanagedType.R4)] float Up_Y, [In] [MarshalAs(UnmanagedType.R4)] float Up_Z);
		
		/// <summary>
		/// Leaves the light's 3x3 axis system in the shared registers.
		/// </summary>
		[DispId(13019)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_GetAxisSystem_OutM3([In] [MarshalAs(UnmanagedType.U4)] int LightSource);
		
		/// <summary>
		/// The arguments run MinU, MaxU, MinV, MaxV, not min corner then max corner; they select
		/// the light's rectangle in the projection atlas.
		/// </summary>
		[DispId(13020)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_SetTextureAtlasRect([In] [MarshalAs(UnmanagedType.U4)] int LightSource, [In] [MarshalAs(UnmanagedType.R4)] float MinU, [In] [MarshalAs(UnmanagedType.R4)] float MaxU, [In] [MarshalAs(UnmanagedType.R4)] float MinV, [In] [MarshalAs(UnmanagedType.R4)] float MaxV);
		
		/// <summary>
		/// Leaves the atlas rectangle in the first four registers.
		/// </summary>
		[DispId(13021)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_GetTextureAtlasRect_OutV4([In] [MarshalAs(UnmanagedType.U4)] int LightSource);
		
		/// <summary>
		/// Spotlight whose look comes from a rectangle of the projection atlas, given in the same
		/// MinU, MaxU, MinV, MaxV order.
		/// </summary>
		[DispId(13022)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int LightSource_Create_Spotlight_Atlas_Shadowless([In] [MarshalAs(UnmanagedType.R4)] float Pos_X, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Y, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Z, [In] [MarshalAs(UnmanagedType.R4)] float Dir_X, [In] [MarshalAs(UnmanagedType.R4)] float Dir_Y, [In] [MarshalAs(UnmanagedType.R4)] float Dir_Z, [In] [MarshalAs(UnmanagedType.R4)] float Up_X, [In] [MarshalAs(UnmanagedType.R4)] float Up_Y, [In] [MarshalAs(UnmanagedType.R4)] float Up_Z, [In] [MarshalAs(UnmanagedType.R4)] float Radius, [In] [MarshalAs(UnmanagedType.R4)] float R, [In] [MarshalAs(UnmanagedType.R4)] float G, [In] [MarshalAs(UnmanagedType.R4)] float B, [In] [MarshalAs(UnmanagedType.R4)] float WidthSlope, [In] [MarshalAs(UnmanagedType.R4)] float HeightSlope, [In] [MarshalAs(UnmanagedType.R4)] float MinU, [In] [MarshalAs(UnmanagedType.R4)] float MaxU, [In] [MarshalAs(UnmanagedType.R4)] float MinV, [In] [MarshalAs(UnmanagedType.R4)] float MaxV);
		
		/// <summary>
		/// Acts on all lights at once and takes no handle.
		/// </summary>
		[DispId(13023)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_ClearShadows();
		
		/// <summary>
		/// Shadow-casting round spotlight. It adds NearClip, ShadowTransparency and a
		/// ResolutionGroup for its share of the depth atlas.
		/// </summary>
		[DispId(13024)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int LightSource_Create_Spotlight_RoundAndSoft_Shadowcasting([In] [MarshalAs(UnmanagedType.R4)] float Pos_X, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Y, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Z, [In] [MarshalAs(UnmanagedType.R4)] float Dir_X, [In] [MarshalAs(UnmanagedType.R4)] float Dir_Y, [In] [MarshalAs(UnmanagedType.R4)] float Dir_Z, [In] [MarshalAs(UnmanagedType.R4)] float Up_X, [In] [MarshalAs(UnmanagedType.R4)] float Up_Y, [In] [MarshalAs(UnmanagedType.R4)] float Up_Z, [In] [MarshalAs(UnmanagedType.R4)] float Radius, [In] [MarshalAs(UnmanagedType.R4)] float R, [In] [MarshalAs(UnmanagedType.R4)] float G, [In] [MarshalAs(UnmanagedType.R4)] float B, [In] [MarshalAs(UnmanagedType.R4)] float WidthSlope, [In] [MarshalAs(UnmanagedType.R4)] float HeightSlope, [In] [MarshalAs(UnmanagedType.R4)] float NearClip, [In] [MarshalAs(UnmanagedType.R4)] float ShadowTransparency, [In] [MarshalAs(UnmanagedType.U4)] int ResolutionGroup);
		
		/// <summary>
		/// Shadow-casting atlas spotlight, combining the atlas rectangle with the shadow arguments.
		/// </summary>
		[DispId(13025)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int LightSource_Create_Spotlight_Atlas_Shadowcasting([In] [MarshalAs(UnmanagedType.R4)] float Pos_X, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Y, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Z, [In] [MarshalAs(UnmanagedType.R4)] float Dir_X, [In] [MarshalAs(UnmanagedType.R4)] float Dir_Y, [In] [MarshalAs(UnmanagedType.R4)] float Dir_Z, [In] [MarshalAs(UnmanagedType.R4)] float Up_X, [In] [MarshalAs(UnmanagedType.R4)] float Up_Y, [In] [MarshalAs(UnmanagedType.R4)] float Up_Z, [In] [MarshalAs(UnmanagedType.R4)] float Radius, [In] [MarshalAs(UnmanagedType.R4)] float R, [In] [MarshalAs(UnmanagedType.R4)] float G, [In] [MarshalAs(UnmanagedType.R4)] float B, [In] [MarshalAs(UnmanagedType.R4)] float WidthSlope, [In] [MarshalAs(UnmanagedType.R4)] float HeightSlope, [In] [MarshalAs(UnmanagedType.R4)] float MinU, [In] [MarshalAs(UnmanagedType.R4)] float MaxU, [In] [MarshalAs(UnmanagedType.R4)] float MinV, [In] [MarshalAs(UnmanagedType.R4)] float MaxV, [In] [MarshalAs(UnmanagedType.R4)] float NearClip, [In] [MarshalAs(UnmanagedType.R4)] float ShadowTransparency, [In] [MarshalAs(UnmanagedType.U4)] int ResolutionGroup);
		
		/// <summary>
		/// Sets the light's shadow transparency.
		/// </summary>
		[DispId(13026)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_SetShadowTransparency([In] [MarshalAs(UnmanagedType.U4)] int LightSource, [In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Returns the shadow transparency.
		/// </summary>
		[DispId(13027)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float LightSource_GetShadowTransparency([In] [MarshalAs(UnmanagedType.U4)] int LightSource);
		
		/// <summary>
		/// Moves the light into another resolution group.
		/// </summary>
		[DispId(13028)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_SetResolutionGroup([In] [MarshalAs(UnmanagedType.U4)] int LightSource, [In] [MarshalAs(UnmanagedType.U4)] int newValue);
		
		/// <summary>
		/// Returns the light's resolution group.
		/// </summary>
		[DispId(13029)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int LightSource_GetResolutionGroup([In] [MarshalAs(UnmanagedType.U4)] int LightSource);
		
		/// <summary>
		/// Sets the resolution of the shared depth atlas; it is global and takes no light handle.
		/// </summary>
		[DispId(13030)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_SetDepthAtlasResolution([In] [MarshalAs(UnmanagedType.U4)] int newValue);
		
		/// <summary>
		/// Returns the depth atlas resolution.
		/// </summary>
		[DispId(13031)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int LightSource_GetDepthAtlasResolution();
		
		/// <summary>
		/// Shadow-casting sun over one layer, bounded by NearClip, FarClip, HalfWidth and
		/// HalfHeight. OutsideIntensity and FadeSize cover the region past those bounds.
		/// </summary>
		[DispId(13032)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int LightSource_Create_Sun_Shadowcasting_SingleLayer([In] [MarshalAs(UnmanagedType.R4)] float Pos_X, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Y, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Z, [In] [MarshalAs(UnmanagedType.R4)] float Dir_X, [In] [MarshalAs(UnmanagedType.R4)] float Dir_Y, [In] [MarshalAs(UnmanagedType.R4)] float Dir_Z, [In] [MarshalAs(UnmanagedType.R4)] float Up_X, [In] [MarshalAs(UnmanagedType.R4)] float Up_Y, [In] [MarshalAs(UnmanagedType.R4)] float Up_Z, [In] [MarshalAs(UnmanagedType.R4)] float NearClip, [In] [MarshalAs(UnmanagedType.R4)] float FarClip, [In] [MarshalAs(UnmanagedType.R4)] float Red, [In] [MarshalAs(UnmanagedType.R4)] float Green, [In] [MarshalAs(UnmanagedType.R4)] float Blue, [In] [MarshalAs(UnmanagedType.R4)] float HalfWidth, [In] [MarshalAs(UnmanagedType.R4)] float HalfHeight, [In] [MarshalAs(UnmanagedType.R4)] float ShadowTransparency, [In] [MarshalAs(UnmanagedType.U4)] int ResolutionGroup, [In] [MarshalAs(UnmanagedType.R4)] float OutsideIntensity, [In] [MarshalAs(UnmanagedType.R4)] float FadeSize);
		
		/// <summary>
		/// Sets the intensity used outside the shadowed region.
		/// </summary>
		[DispId(13033)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_SetOutsideIntensity([In] [MarshalAs(UnmanagedType.U4)] int LightSource, [In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Returns the outside intensity.
		/// </summary>
		[DispId(13034)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float LightSource_GetOutsideIntensity([In] [MarshalAs(UnmanagedType.U4)] int LightSource);
		
		/// <summary>
		/// Sets the fade size at the edge of the region.
		/// </summary>
		[DispId(13035)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_SetFadeSize([In] [MarshalAs(UnmanagedType.U4)] int LightSource, [In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Returns the fade size.
		/// </summary>
		[DispId(13036)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float LightSource_GetFadeSize([In] [MarshalAs(UnmanagedType.U4)] int LightSource);
		
		/// <summary>
		/// Switches the light on or off with a 0-or-nonzero flag, keeping its handle.
		/// </summary>
		[DispId(13037)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LightSource_SetEnabled([In] [MarshalAs(UnmanagedType.U4)] int LightSource, [In] [MarshalAs(UnmanagedType.U4)] int Enabled);
		
		/// <summary>
		/// Returns the light's enabled flag.
		/// </summary>
		[DispId(13038)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int LightSource_GetEnabled([In] [MarshalAs(UnmanagedType.U4)] int LightSource);
		
		/// <summary>
		/// Creates a CPU-side surface of fixed size already filled with the given RGBA colour,
		/// returning a handle that CPUSurface_Delete releases.
		/// </summary>
		[DispId(14000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int CPUSurface_CreateFixed([In] [MarshalAs(UnmanagedType.U4)] int newWidth, [In] [MarshalAs(UnmanagedType.U4)] int newHeight, [In] [MarshalAs(UnmanagedType.R4)] float Red, [In] [MarshalAs(UnmanagedType.R4)] float Green, [In] [MarshalAs(UnmanagedType.R4)] float Blue, [In] [MarshalAs(UnmanagedType.R4)] float Alpha);
		
		/// <summary>
		/// Releases the CPU surface handle.
		/// </summary>
		[DispId(14001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void CPUSurface_Delete([In] [MarshalAs(UnmanagedType.U4)] int CPUSurface);
		
		/// <summary>
		/// Returns the CPU surface width.
		/// </summary>
		[DispId(14002)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int CPUSurface_GetWidth([In] [MarshalAs(UnmanagedType.U4)] int CPUSurface);
		
		/// <summary>
		/// Returns the CPU surface height.
		/// </summary>
		[DispId(14003)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int CPUSurface_GetHeight([In] [MarshalAs(UnmanagedType.U4)] int CPUSurface);
		
		/// <summary>
		/// Coordinates are signed, so points such as (-1, 0) may be passed. The Clamped form and
		/// the Border form below differ in what they return for positions off the surface.
		/// </summary>
		[DispId(14004)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void CPUSurface_GetPixelColor_Clamped_OutV4([In] [MarshalAs(UnmanagedType.U4)] int CPUSurface, [In] [MarshalAs(UnmanagedType.I4)] int X, [In] [MarshalAs(UnmanagedType.I4)] int Y);
		
		/// <summary>
		/// Signed-coordinate read that takes a default RGBA, which the Border naming marks as the
		/// value for positions off the surface.
		/// </summary>
		[DispId(14005)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void CPUSurface_GetPixelColor_Border_OutV4([In] [MarshalAs(UnmanagedType.U4)] int CPUSurface, [In] [MarshalAs(UnmanagedType.I4)] int X, [In] [MarshalAs(UnmanagedType.I4)] int Y, [In] [MarshalAs(UnmanagedType.R4)] float DefaultRed, [In] [MarshalAs(UnmanagedType.R4)] float DefaultGreen, [In] [MarshalAs(UnmanagedType.R4)] float DefaultBlue, [In] [MarshalAs(UnmanagedType.R4)] float DefaultAlpha);
		
		/// <summary>
		/// Signed-coordinate write whose name marks off-surface writes as ignored;
		/// CPUSurface_SetPixelColor_Warning is the variant named for warning instead.
		/// </summary>
		[DispId(14006)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void CPUSurface_SetPixelColor_Ignore([In] [MarshalAs(UnmanagedType.U4)] int CPUSurface, [In] [MarshalAs(UnmanagedType.I4)] int X, [In] [MarshalAs(UnmanagedType.I4)] int Y, [In] [MarshalAs(UnmanagedType.R4)] float Red, [In] [MarshalAs(UnmanagedType.R4)] float Green, [In] [MarshalAs(UnmanagedType.R4)] float Blue, [In] [MarshalAs(UnmanagedType.R4)] float Alpha);
		
		/// <summary>
		/// Fills the whole CPU surface with one RGBA colour.
		/// </summary>
		[DispId(14007)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void CPUSurface_FillWithColor([In] [MarshalAs(UnmanagedType.U4)] int CPUSurface, [In] [MarshalAs(UnmanagedType.R4)] float Red, [In] [MarshalAs(UnmanagedType.R4)] float Green, [In] [MarshalAs(UnmanagedType.R4)] float Blue, [In] [MarshalAs(UnmanagedType.R4)] float Alpha);
		
		/// <summary>
		/// Copies a Width by Height rectangle from a draw surface into a CPU surface, from
		/// SourceLeft, SourceTop to DestLeft, DestTop. The data then becomes readable with the
		/// CPUSurface getters or usable by CollisionShape_Create_HeightField_UsingCPUSurface.
		/// </summary>
		[DispId(14008)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void CPUSurface_CopyRectFromDrawSurface([In] [MarshalAs(UnmanagedType.U4)] int Input_DrawSurface, [In] [MarshalAs(UnmanagedType.U4)] int Output_CPUSurface, [In] [MarshalAs(UnmanagedType.U4)] int SourceLeft, [In] [MarshalAs(UnmanagedType.U4)] int SourceTop, [In] [MarshalAs(UnmanagedType.U4)] int DestLeft, [In] [MarshalAs(UnmanagedType.U4)] int DestTop, [In] [MarshalAs(UnmanagedType.U4)] int Width, [In] [MarshalAs(UnmanagedType.U4)] int Height);
		
		/// <summary>
		/// Signed-coordinate write named for warning on off-surface positions; Message_GetCount and
		/// Message_GetContent_OutSB read engine messages.
		/// </summary>
		[DispId(14009)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void CPUSurface_SetPixelColor_Warning([In] [MarshalAs(UnmanagedType.U4)] int CPUSurface, [In] [MarshalAs(UnmanagedType.I4)] int X, [In] [MarshalAs(UnmanagedType.I4)] int Y, [In] [MarshalAs(UnmanagedType.R4)] float Red, [In] [MarshalAs(UnmanagedType.R4)] float Green, [In] [MarshalAs(UnmanagedType.R4)] float Blue, [In] [MarshalAs(UnmanagedType.R4)] float Alpha);
		
		/// <summary>
		/// Loads a sound from the path in the string buffer with NumberOfCopies playable copies.
		/// The two flags choose 3D and editable loading, and the result is a sound buffer handle.
		/// </summary>
		[DispId(15000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Sound_Buffer_LoadFromFile_InSB([In] [MarshalAs(UnmanagedType.U4)] int NumberOfCopies, [In] [MarshalAs(UnmanagedType.U4)] int LoadAs3DSound, [In] [MarshalAs(UnmanagedType.U4)] int LoadAsEditable);
		
		/// <summary>
		/// Saves an editable buffer to the path in the string buffer; Sound_Buffer_IsEditable
		/// reports whether the buffer is editable.
		/// </summary>
		[DispId(15001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Sound_Buffer_Editable_SaveToFile_InSB([In] [MarshalAs(UnmanagedType.U4)] int SoundBuffer);
		
		/// <summary>
		/// Releases the sound buffer handle and all its copies.
		/// </summary>
		[DispId(15002)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Sound_Buffer_Delete([In] [MarshalAs(UnmanagedType.U4)] int SoundBuffer);
		
		/// <summary>
		/// Index picks one copy, from 0 to Sound_Buffer_GetNumberOfCopies minus one; FromBeginning
		/// and Looping are 0-or-nonzero flags.
		/// </summary>
		[DispId(15003)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Sound_Buffer_Play([In] [MarshalAs(UnmanagedType.U4)] int SoundBuffer, [In] [MarshalAs(UnmanagedType.U4)] int Index, [In] [MarshalAs(UnmanagedType.U4)] int FromBeginning, [In] [MarshalAs(UnmanagedType.U4)] int Looping);
		
		/// <summary>
		/// Stops copy Index of the buffer.
		/// </summary>
		[DispId(15004)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Sound_Buffer_Stop([In] [MarshalAs(UnmanagedType.U4)] int SoundBuffer, [In] [MarshalAs(UnmanagedType.U4)] int Index);
		
		/// <summary>
		/// Sets the playback speed of copy Index.
		/// </summary>
		[DispId(15005)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Sound_Buffer_SetSpeed([In] [MarshalAs(UnmanagedType.U4)] int SoundBuffer, [In] [MarshalAs(UnmanagedType.U4)] int Index, [In] [MarshalAs(UnmanagedType.R4)] float Speed);
		
		/// <summary>
		/// Sets the volume of copy Index.
		/// </summary>
		[DispId(15006)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Sound_Buffer_SetVolume([In] [MarshalAs(UnmanagedType.U4)] int SoundBuffer, [In] [MarshalAs(UnmanagedType.U4)] int Index, [In] [MarshalAs(UnmanagedType.R4)] float Volume);
		
		/// <summary>
		/// Positions copy Index in 3D; it applies to buffers that Sound_Buffer_Is3DSound reports as
		/// 3D.
		/// </summary>
		[DispId(15007)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Sound_Buffer_3D_SetPosition([In] [MarshalAs(UnmanagedType.U4)] int SoundBuffer, [In] [MarshalAs(UnmanagedType.U4)] int Index, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Returns the copy count chosen at load or creation.
		/// </summary>
		[DispId(15008)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Sound_Buffer_GetNumberOfCopies([In] [MarshalAs(UnmanagedType.U4)] int SoundBuffer);
		
		/// <summary>
		/// Returns nonzero for a buffer loaded or created as 3D.
		/// </summary>
		[DispId(15009)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Sound_Buffer_Is3DSound([In] [MarshalAs(UnmanagedType.U4)] int SoundBuffer);
		
		/// <summary>
		/// Returns nonzero for a buffer loaded or created as editable.
		/// </summary>
		[DispId(15010)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Sound_Buffer_IsEditable([In] [MarshalAs(UnmanagedType.U4)] int SoundBuffer);
		
		/// <summary>
		/// Returns the index of the copy played most recently.
		/// </summary>
		[DispId(15011)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Sound_Buffer_GetLastPlayedIndex([In] [MarshalAs(UnmanagedType.U4)] int SoundBuffer);
		
		/// <summary>
		/// Places the single listener from a position, a front vector and an up vector.
		/// </summary>
		[DispId(15012)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Sound_PlaceGlobalListener([In] [MarshalAs(UnmanagedType.R4)] float Pos_X, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Y, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Z, [In] [MarshalAs(UnmanagedType.R4)] float Front_X, [In] [MarshalAs(UnmanagedType.R4)] float Front_Y, [In] [MarshalAs(UnmanagedType.R4)] float Front_Z, [In] [MarshalAs(UnmanagedType.R4)] float Up_X, [In] [MarshalAs(UnmanagedType.R4)] float Up_Y, [In] [MarshalAs(UnmanagedType.R4)] float Up_Z);
		
		/// <summary>
		/// Returns nonzero while copy Index is playing.
		/// </summary>
		[DispId(15013)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Sound_Buffer_IsPlaying([In] [MarshalAs(UnmanagedType.U4)] int SoundBuffer, [In] [MarshalAs(UnmanagedType.U4)] int Index);
		
		/// <summary>
		/// Returns the speed of copy Index.
		/// </summary>
		[DispId(15014)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Sound_Buffer_GetSpeed([In] [MarshalAs(UnmanagedType.U4)] int SoundBuffer, [In] [MarshalAs(UnmanagedType.U4)] int Index);
		
		/// <summary>
		/// Returns the volume of copy Index.
		/// </summary>
		[DispId(15015)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Sound_Buffer_GetVolume([In] [MarshalAs(UnmanagedType.U4)] int SoundBuffer, [In] [MarshalAs(UnmanagedType.U4)] int Index);
		
		/// <summary>
		/// Leaves the 3D position of copy Index in the first three registers.
		/// </summary>
		[DispId(15016)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Sound_Buffer_3D_GetPosition_OutV3([In] [MarshalAs(UnmanagedType.U4)] int SoundBuffer, [In] [MarshalAs(UnmanagedType.U4)] int Index);
		
		/// <summary>
		/// Scales distances for sound; with units in centimetres the value would be 0.01.
		/// </summary>
		[DispId(15017)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Sound_SetMetersPerDistanceUnit([In] [MarshalAs(UnmanagedType.R4)] float Meters);
		
		/// <summary>
		/// Returns the scale set by Sound_SetMetersPerDistanceUnit.
		/// </summary>
		[DispId(15018)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Sound_GetMetersPerDistanceUnit();
		
		/// <summary>
		/// Returns the channel count of the buffer.
		/// </summary>
		[DispId(15019)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Sound_Buffer_GetNumberOfChannels([In] [MarshalAs(UnmanagedType.U4)] int SoundBuffer);
		
		/// <summary>
		/// Returns the samples per channel; divided by Sound_Buffer_GetSamplesPerSecond it gives
		/// the length, so 88200 at 44100 per second is 2 seconds.
		/// </summary>
		[DispId(15020)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Sound_Buffer_GetNumberOfSamplesPerChannel([In] [MarshalAs(UnmanagedType.U4)] int SoundBuffer);
		
		/// <summary>
		/// Returns the sample rate.
		/// </summary>
		[DispId(15021)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Sound_Buffer_GetSamplesPerSecond([In] [MarshalAs(UnmanagedType.U4)] int SoundBuffer);
		
		/// <summary>
		/// Creates a silent buffer. For example SamplesPerSecond 44100, NumberOfChannels 1 and
		/// NumberOfSamplesPerChannel 44100 hold one second of mono audio.
		/// </summary>
		[DispId(15022)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Sound_Buffer_CreateEmpty([In] [MarshalAs(UnmanagedType.U4)] int NumberOfCopies, [In] [MarshalAs(UnmanagedType.U4)] int CreateAs3DSound, [In] [MarshalAs(UnmanagedType.U4)] int SamplesPerSecond, [In] [MarshalAs(UnmanagedType.U4)] int NumberOfChannels, [In] [MarshalAs(UnmanagedType.U4)] int NumberOfSamplesPerChannel);
		
		/// <summary>
		/// Pushes edits made with Sound_Buffer_Editable_SetSample into the buffer and returns an
		/// unsigned status value.
		/// </summary>
		[DispId(15023)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Sound_Buffer_Editable_Update([In] [MarshalAs(UnmanagedType.U4)] int SoundBuffer);
		
		/// <summary>
		/// Writes one sample at Time (a sample index) on Channel; the edit takes effect after
		/// Sound_Buffer_Editable_Update.
		/// </summary>
		[DispId(15024)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Sound_Buffer_Editable_SetSample([In] [MarshalAs(UnmanagedType.U4)] int SoundBuffer, [In] [MarshalAs(UnmanagedType.U4)] int Time, [In] [MarshalAs(UnmanagedType.U4)] int Channel, [In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Reads one sample at Time on Channel.
		/// </summary>
		[DispId(15025)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Sound_Buffer_Editable_GetSample([In] [MarshalAs(UnmanagedType.U4)] int SoundBuffer, [In] [MarshalAs(UnmanagedType.U4)] int Time, [In] [MarshalAs(UnmanagedType.U4)] int Channel);
		
		/// <summary>
		/// Returns the cursor X position as a signed value.
		/// </summary>
		[DispId(16000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.I4)]
		int Windows_GetCursorPos_X();
		
		/// <summary>
		/// Returns the cursor Y position as a signed value.
		/// </summary>
		[DispId(16001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.I4)]
		int Windows_GetCursorPos_Y();
		
		/// <summary>
		/// Moves the cursor to signed X, Y.
		/// </summary>
		[DispId(16002)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Windows_SetCursorPos([In] [MarshalAs(UnmanagedType.I4)] int X, [In] [MarshalAs(UnmanagedType.I4)] int Y);
		
		/// <summary>
		/// Returns a new bone frame handle with no preset pose, released by BoneFrame_Delete and
		/// attached with Instance_AssignBoneFrame.
		/// </summary>
		[DispId(17000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int BoneFrame_CreateEmpty();
		
		/// <summary>
		/// Returns a bone frame initialised from Model's default pose.
		/// </summary>
		[DispId(17001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int BoneFrame_CreateFromDefaultPose([In] [MarshalAs(UnmanagedType.U4)] int Model);
		
		/// <summary>
		/// Releases the bone frame handle.
		/// </summary>
		[DispId(17002)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void BoneFrame_Delete([In] [MarshalAs(UnmanagedType.U4)] int BoneFrame);
		
		/// <summary>
		/// Leaves the position of bone BoneIndex in the first three registers.
		/// </summary>
		[DispId(17003)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void BoneFrame_GetPosition_OutV3([In] [MarshalAs(UnmanagedType.U4)] int BoneFrame, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex);
		
		/// <summary>
		/// Sets the position of bone BoneIndex in this frame.
		/// </summary>
		[DispId(17004)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void BoneFrame_SetPosition([In] [MarshalAs(UnmanagedType.U4)] int BoneFrame, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Leaves the bone's Y axis in the first three registers.
		/// </summary>
		[DispId(17005)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void BoneFrame_GetYAxis_OutV3([In] [MarshalAs(UnmanagedType.U4)] int BoneFrame, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex);
		
		/// <summary>
		/// Bone frames, like model bones, store only Y and Z axes.
		/// </summary>
		[DispId(17006)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void BoneFrame_SetYAxis([In] [MarshalAs(UnmanagedType.U4)] int BoneFrame, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Leaves the bone's Z axis in the first three registers.
		/// </summary>
		[DispId(17007)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void BoneFrame_GetZAxis_OutV3([In] [MarshalAs(UnmanagedType.U4)] int BoneFrame, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex);
		
		/// <summary>
		/// Sets the second stored axis of the bone.
		/// </summary>
		[DispId(17008)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void BoneFrame_SetZAxis([In] [MarshalAs(UnmanagedType.U4)] int BoneFrame, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Leaves the bone's three user floats in the first three registers.
		/// </summary>
		[DispId(17009)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void BoneFrame_GetUserData_OutV3([In] [MarshalAs(UnmanagedType.U4)] int BoneFrame, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex);
		
		/// <summary>
		/// Stores three free floats for the bone in this frame.
		/// </summary>
		[DispId(17010)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void BoneFrame_SetUserData([In] [MarshalAs(UnmanagedType.U4)] int BoneFrame, [In] [MarshalAs(UnmanagedType.U4)] int BoneIndex, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Draws one quad with DrawShader into OutputSurface, placed by a 2D centre and two 2D axis
		/// vectors. It uses the inputs staged by the Draw_Give calls that precede it.
		/// </summary>
		[DispId(18000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Draw_RenderQuad([In] [MarshalAs(UnmanagedType.U4)] int OutputSurface, [In] [MarshalAs(UnmanagedType.U4)] int DrawShader, [In] [MarshalAs(UnmanagedType.R4)] float Center_X, [In] [MarshalAs(UnmanagedType.R4)] float Center_Y, [In] [MarshalAs(UnmanagedType.R4)] float XAxis_X, [In] [MarshalAs(UnmanagedType.R4)] float XAxis_Y, [In] [MarshalAs(UnmanagedType.R4)] float YAxis_X, [In] [MarshalAs(UnmanagedType.R4)] float YAxis_Y, [In] [MarshalAs(UnmanagedType.U4)] int FilterType);
		
		/// <summary>
		/// Stages a surface or texture in input slot Index before Draw_RenderQuad.
		/// </summary>
		[DispId(18001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Draw_GiveInputSurface([In] [MarshalAs(UnmanagedType.U4)] int Index, [In] [MarshalAs(UnmanagedType.U4)] int DrawSurfaceOrTexture);
		
		/// <summary>
		/// Stages four floats in input slot Index.
		/// </summary>
		[DispId(18002)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Draw_GiveInputVector([In] [MarshalAs(UnmanagedType.U4)] int Index, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z, [In] [MarshalAs(UnmanagedType.R4)] float W);
		
		/// <summary>
		/// Stages the RGBA colour for the next quad.
		/// </summary>
		[DispId(18003)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Draw_GiveInputColor([In] [MarshalAs(UnmanagedType.R4)] float R, [In] [MarshalAs(UnmanagedType.R4)] float G, [In] [MarshalAs(UnmanagedType.R4)] float B, [In] [MarshalAs(UnmanagedType.R4)] float A);
		
		/// <summary>
		/// Stages the first source rectangle in MinU, MaxU, MinV, MaxV order.
		/// </summary>
		[DispId(18004)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Draw_GiveInputSourceRectangleUV1([In] [MarshalAs(UnmanagedType.R4)] float MinU, [In] [MarshalAs(UnmanagedType.R4)] float MaxU, [In] [MarshalAs(UnmanagedType.R4)] float MinV, [In] [MarshalAs(UnmanagedType.R4)] float MaxV);
		
		/// <summary>
		/// Stages the second source rectangle in the same order.
		/// </summary>
		[DispId(18005)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Draw_GiveInputSourceRectangleUV2([In] [MarshalAs(UnmanagedType.R4)] float MinU, [In] [MarshalAs(UnmanagedType.R4)] float MaxU, [In] [MarshalAs(UnmanagedType.R4)] float MinV, [In] [MarshalAs(UnmanagedType.R4)] float MaxV);
		
		/// <summary>
		/// Advances the simulation by TimeStep, and replaces the data that the FromLastStep contact
		/// queries return.
		/// </summary>
		[DispId(19000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Physics_Step([In] [MarshalAs(UnmanagedType.R4)] float TimeStep);
		
		/// <summary>
		/// Sets the gravity vector.
		/// </summary>
		[DispId(19001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Physics_SetGravity([In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Leaves the gravity vector in the first three registers.
		/// </summary>
		[DispId(19002)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Physics_GetGravity_OutV3();
		
		/// <summary>
		/// Sets the debug draw radius.
		/// </summary>
		[DispId(19003)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Physics_SetDebugDrawRadius([In] [MarshalAs(UnmanagedType.R4)] float newValue);
		
		/// <summary>
		/// Returns the debug draw radius.
		/// </summary>
		[DispId(19004)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float Physics_GetDebugDrawRadius();
		
		/// <summary>
		/// Moves every instance linked by Instance_FollowRigidBody to its body, normally after
		/// Physics_Step.
		/// </summary>
		[DispId(19005)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Physics_LetInstancesFollowRigidBodies();
		
		/// <summary>
		/// Interpolated form that applies TimeOffset to each followed body.
		/// </summary>
		[DispId(19006)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Physics_LetInstancesFollowRigidBodies_Interpolated([In] [MarshalAs(UnmanagedType.R4)] float TimeOffset);
		
		/// <summary>
		/// Fills the contact buffer from the last step and returns an unsigned value;
		/// GetLengthOfContactBuffer gives the entry count. The flag decides whether contacts of
		/// sleeping bodies are included.
		/// </summary>
		[DispId(19007)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Physics_GetAllContactsFromLastStep_OutCB([In] [MarshalAs(UnmanagedType.U4)] int IncludeContactsFromSleepingBodies);
		
		/// <summary>
		/// Like Physics_GetAllContactsFromLastStep_OutCB, but the name marks one summed entry per
		/// body pair.
		/// </summary>
		[DispId(19008)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Physics_GetAllPairSumContactsFromLastStep_OutCB([In] [MarshalAs(UnmanagedType.U4)] int IncludeContactsFromSleepingBodies);
		
		/// <summary>
		/// Releases the constraint handle.
		/// </summary>
		[DispId(20000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Constraint_Delete([In] [MarshalAs(UnmanagedType.U4)] int Constraint);
		
		/// <summary>
		/// Pins one body at a point, returning a constraint handle.
		/// </summary>
		[DispId(20001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Constraint_Create_PointToPoint_1([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float Point_X, [In] [MarshalAs(UnmanagedType.R4)] float Point_Y, [In] [MarshalAs(UnmanagedType.R4)] float Point_Z);
		
		/// <summary>
		/// Joins two bodies at PointA and PointB.
		/// </summary>
		[DispId(20002)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Constraint_Create_PointToPoint_2([In] [MarshalAs(UnmanagedType.U4)] int RigidBodyA, [In] [MarshalAs(UnmanagedType.U4)] int RigidBodyB, [In] [MarshalAs(UnmanagedType.R4)] float PointA_X, [In] [MarshalAs(UnmanagedType.R4)] float PointA_Y, [In] [MarshalAs(UnmanagedType.R4)] float PointA_Z, [In] [MarshalAs(UnmanagedType.R4)] float PointB_X, [In] [MarshalAs(UnmanagedType.R4)] float PointB_Y, [In] [MarshalAs(UnmanagedType.R4)] float PointB_Z);
		
		/// <summary>
		/// Hinges one body on a pivot and axis.
		/// </summary>
		[DispId(20003)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Constraint_Create_Hinge_1([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float Pivot_X, [In] [MarshalAs(UnmanagedType.R4)] float Pivot_Y, [In] [MarshalAs(UnmanagedType.R4)] float Pivot_Z, [In] [MarshalAs(UnmanagedType.R4)] float Axis_X, [In] [MarshalAs(UnmanagedType.R4)] float Axis_Y, [In] [MarshalAs(UnmanagedType.R4)] float Axis_Z);
		
		/// <summary>
		/// Hinges two bodies, with a pivot and an axis for each.
		/// </summary>
		[DispId(20004)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Constraint_Create_Hinge_2([In] [MarshalAs(UnmanagedType.U4)] int RigidBodyA, [In] [MarshalAs(UnmanagedType.U4)] int RigidBodyB, [In] [MarshalAs(UnmanagedType.R4)] float PivotA_X, [In] [MarshalAs(UnmanagedType.R4)] float PivotA_Y, [In] [MarshalAs(UnmanagedType.R4)] float PivotA_Z, [In] [MarshalAs(UnmanagedType.R4)] float PivotB_X, [In] [MarshalAs(UnmanagedType.R4)] float PivotB_Y, [In] [MarshalAs(UnmanagedType.R4)] float PivotB_Z, [In] [MarshalAs(UnmanagedType.R4)] float AxisA_X, [In] [MarshalAs(UnmanagedType.R4)] float AxisA_Y, [In] [MarshalAs(UnmanagedType.R4)] float AxisA_Z, [In] [MarshalAs(UnmanagedType.R4)] float AxisB_X, [In] [MarshalAs(UnmanagedType.R4)] float AxisB_Y, [In] [MarshalAs(UnmanagedType.R4)] float AxisB_Z);
		
		/// <summary>
		/// Enables or disables the constraint without deleting it.
		/// </summary>
		[DispId(20005)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Constraint_SetEnabled([In] [MarshalAs(UnmanagedType.U4)] int Constraint, [In] [MarshalAs(UnmanagedType.U4)] int Enabled);
		
		[DispId(20006)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Constraint_IsEnabled([In] [MarshalAs(UnmanagedType.U4)] int Constraint);
		
		/// <summary>
		/// Enables or disables the hinge motor.
		/// </summary>
		[DispId(20007)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Constraint_Hinge_Motor_Enable([In] [MarshalAs(UnmanagedType.U4)] int Constraint, [In] [MarshalAs(UnmanagedType.U4)] int Enabled);
		
		/// <summary>
		/// Returns the motor flag.
		/// </summary>
		[DispId(20008)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Constraint_Hinge_Motor_IsEnabled([In] [MarshalAs(UnmanagedType.U4)] int Constraint);
		
		/// <summary>
		/// Sets the motor flag, target velocity and maximum impulse in one call.
		/// </summary>
		[DispId(20009)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Constraint_Hinge_Motor_Control([In] [MarshalAs(UnmanagedType.U4)] int Constraint, [In] [MarshalAs(UnmanagedType.U4)] int Enabled, [In] [MarshalAs(UnmanagedType.R4)] float TargetVelocity, [In] [MarshalAs(UnmanagedType.R4)] float MaxImpulse);
		
		/// <summary>
		/// Returns the first body of the constraint.
		/// </summary>
		[DispId(20010)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Constraint_GetRigidBodyA([In] [MarshalAs(UnmanagedType.U4)] int Constraint);
		
		/// <summary>
		/// Returns the second body. The single-body constructors give no second body, so the
		/// meaning of this value for them is the engine's.
		/// </summary>
		[DispId(20011)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int Constraint_GetRigidBodyB([In] [MarshalAs(UnmanagedType.U4)] int Constraint);
		
		/// <summary>
		/// Releases the body handle. Instances still following it through Instance_FollowRigidBody
		/// keep their link.
		/// </summary>
		[DispId(21000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_Delete([In] [MarshalAs(UnmanagedType.U4)] int RigidBody);
		
		/// <summary>
		/// Creates a static body. The orientation comes from an X axis and a Y axis only, with no Z
		/// axis argument.
		/// </summary>
		[DispId(21001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int RigidBody_Create_Static([In] [MarshalAs(UnmanagedType.U4)] int CollisionShape, [In] [MarshalAs(UnmanagedType.R4)] float Pos_X, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Y, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Z, [In] [MarshalAs(UnmanagedType.R4)] float XAxis_X, [In] [MarshalAs(UnmanagedType.R4)] float XAxis_Y, [In] [MarshalAs(UnmanagedType.R4)] float XAxis_Z, [In] [MarshalAs(UnmanagedType.R4)] float YAxis_X, [In] [MarshalAs(UnmanagedType.R4)] float YAxis_Y, [In] [MarshalAs(UnmanagedType.R4)] float YAxis_Z);
		
		/// <summary>
		/// Dynamic body with Mass; pose arguments as in RigidBody_Create_Static.
		/// </summary>
		[DispId(21002)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int RigidBody_Create_Dynamic([In] [MarshalAs(UnmanagedType.U4)] int CollisionShape, [In] [MarshalAs(UnmanagedType.R4)] float Mass, [In] [MarshalAs(UnmanagedType.R4)] float Pos_X, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Y, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Z, [In] [MarshalAs(UnmanagedType.R4)] float XAxis_X, [In] [MarshalAs(UnmanagedType.R4)] float XAxis_Y, [In] [MarshalAs(UnmanagedType.R4)] float XAxis_Z, [In] [MarshalAs(UnmanagedType.R4)] float YAxis_X, [In] [MarshalAs(UnmanagedType.R4)] float YAxis_Y, [In] [MarshalAs(UnmanagedType.R4)] float YAxis_Z);
		
		/// <summary>
		/// Leaves the body's 4x4 transformation in all sixteen registers.
		/// </summary>
		[DispId(21003)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_GetTransformation_OutM4([In] [MarshalAs(UnmanagedType.U4)] int RigidBody);
		
		/// <summary>
		/// Sets the position and the X and Y axes, as at creation.
		/// </summary>
		[DispId(21004)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_SetTransformation([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float Pos_X, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Y, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Z, [In] [MarshalAs(UnmanagedType.R4)] float XAxis_X, [In] [MarshalAs(UnmanagedType.R4)] float XAxis_Y, [In] [MarshalAs(UnmanagedType.R4)] float XAxis_Z, [In] [MarshalAs(UnmanagedType.R4)] float YAxis_X, [In] [MarshalAs(UnmanagedType.R4)] float YAxis_Y, [In] [MarshalAs(UnmanagedType.R4)] float YAxis_Z);
		
		/// <summary>
		/// Sets the linear speed below which the body may sleep.
		/// </summary>
		[DispId(21005)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_SetLinearSleepingThreshold([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float LinearTreshold);
		
		/// <summary>
		/// Sets the angular speed below which the body may sleep.
		/// </summary>
		[DispId(21006)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_SetAngularSleepingThreshold([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float AngularTreshold);
		
		[DispId(21007)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float RigidBody_GetLinearSleepingThreshold([In] [MarshalAs(UnmanagedType.U4)] int RigidBody);
		
		[DispId(21008)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float RigidBody_GetAngularSleepingThreshold([In] [MarshalAs(UnmanagedType.U4)] int RigidBody);
		
		[DispId(21009)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int RigidBody_GetActivationState([In] [MarshalAs(UnmanagedType.U4)] int RigidBody);
		
		/// <summary>
		/// Leaves the body's box minimum in the first three registers, to be read before the
		/// maximum call reuses them.
		/// </summary>
		[DispId(21010)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_GetBoundingBoxMinimum_OutV3([In] [MarshalAs(UnmanagedType.U4)] int RigidBody);
		
		/// <summary>
		/// Leaves the box maximum in the first three registers.
		/// </summary>
		[DispId(21011)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_GetBoundingBoxMaximum_OutV3([In] [MarshalAs(UnmanagedType.U4)] int RigidBody);
		
		/// <summary>
		/// Applies a linear force; the parameter names call its components an acceleration.
		/// </summary>
		[DispId(21012)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_Dynamic_ApplyForce_Linear([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float Acc_X, [In] [MarshalAs(UnmanagedType.R4)] float Acc_Y, [In] [MarshalAs(UnmanagedType.R4)] float Acc_Z);
		
		/// <summary>
		/// Applies an angular force.
		/// </summary>
		[DispId(21013)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_Dynamic_ApplyForce_Angular([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float Acc_X, [In] [MarshalAs(UnmanagedType.R4)] float Acc_Y, [In] [MarshalAs(UnmanagedType.R4)] float Acc_Z);
		
		/// <summary>
		/// Applies a force at world point Pos.
		/// </summary>
		[DispId(21014)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_Dynamic_ApplyForce_Point([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float Acc_X, [In] [MarshalAs(UnmanagedType.R4)] float Acc_Y, [In] [MarshalAs(UnmanagedType.R4)] float Acc_Z, [In] [MarshalAs(UnmanagedType.R4)] float Pos_X, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Y, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Z);
		
		/// <summary>
		/// Applies a linear impulse; the parameter names call its components a velocity.
		/// </summary>
		[DispId(21015)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_Dynamic_ApplyImpulse_Linear([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float Vel_X, [In] [MarshalAs(UnmanagedType.R4)] float Vel_Y, [In] [MarshalAs(UnmanagedType.R4)] float Vel_Z);
		
		/// <summary>
		/// Applies an angular impulse.
		/// </summary>
		[DispId(21016)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_Dynamic_ApplyImpulse_Angular([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float Vel_X, [In] [MarshalAs(UnmanagedType.R4)] float Vel_Y, [In] [MarshalAs(UnmanagedType.R4)] float Vel_Z);
		
		/// <summary>
		/// Applies an impulse at point Pos.
		/// </summary>
		[DispId(21017)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_Dynamic_ApplyImpulse_Point([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float Vel_X, [In] [MarshalAs(UnmanagedType.R4)] float Vel_Y, [In] [MarshalAs(UnmanagedType.R4)] float Vel_Z, [In] [MarshalAs(UnmanagedType.R4)] float Pos_X, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Y, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Z);
		
		/// <summary>
		/// Sets linear damping.
		/// </summary>
		[DispId(21018)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_SetLinearDamping([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float LinearDamping);
		
		/// <summary>
		/// Sets angular damping.
		/// </summary>
		[DispId(21019)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_SetAngularDamping([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float AngularDamping);
		
		[DispId(21020)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float RigidBody_GetLinearDamping([In] [MarshalAs(UnmanagedType.U4)] int RigidBody);
		
		[DispId(21021)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float RigidBody_GetAngularDamping([In] [MarshalAs(UnmanagedType.U4)] int RigidBody);
		
		/// <summary>
		/// Leaves the linear velocity in the first three registers.
		/// </summary>
		[DispId(21022)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_GetLinearVelocity_OutV3([In] [MarshalAs(UnmanagedType.U4)] int RigidBody);
		
		/// <summary>
		/// Leaves the angular velocity in the first three registers.
		/// </summary>
		[DispId(21023)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_GetAngularVelocity_OutV3([In] [MarshalAs(UnmanagedType.U4)] int RigidBody);
		
		/// <summary>
		/// Overwrites the linear velocity.
		/// </summary>
		[DispId(21024)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_SetLinearVelocity([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float Vel_X, [In] [MarshalAs(UnmanagedType.R4)] float Vel_Y, [In] [MarshalAs(UnmanagedType.R4)] float Vel_Z);
		
		/// <summary>
		/// Overwrites the angular velocity.
		/// </summary>
		[DispId(21025)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_SetAngularVelocity([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float Vel_X, [In] [MarshalAs(UnmanagedType.R4)] float Vel_Y, [In] [MarshalAs(UnmanagedType.R4)] float Vel_Z);
		
		/// <summary>
		/// Creates a kinematic body; its pose arguments match RigidBody_Create_Static.
		/// </summary>
		[DispId(21026)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int RigidBody_Create_Kinematic([In] [MarshalAs(UnmanagedType.U4)] int CollisionShape, [In] [MarshalAs(UnmanagedType.R4)] float Pos_X, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Y, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Z, [In] [MarshalAs(UnmanagedType.R4)] float XAxis_X, [In] [MarshalAs(UnmanagedType.R4)] float XAxis_Y, [In] [MarshalAs(UnmanagedType.R4)] float XAxis_Z, [In] [MarshalAs(UnmanagedType.R4)] float YAxis_X, [In] [MarshalAs(UnmanagedType.R4)] float YAxis_Y, [In] [MarshalAs(UnmanagedType.R4)] float YAxis_Z);
		
		/// <summary>
		/// ActivationState is signed (I4), unlike most integer arguments.
		/// </summary>
		[DispId(21027)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_SetActivationState([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.I4)] int ActivationState);
		
		/// <summary>
		/// Sets the friction coefficient.
		/// </summary>
		[DispId(21028)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_SetFriction([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float Friction);
		
		[DispId(21029)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float RigidBody_GetFriction([In] [MarshalAs(UnmanagedType.U4)] int RigidBody);
		
		/// <summary>
		/// Sets per-axis friction.
		/// </summary>
		[DispId(21030)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_SetAnisotropicFriction([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float Friction_X, [In] [MarshalAs(UnmanagedType.R4)] float Friction_Y, [In] [MarshalAs(UnmanagedType.R4)] float Friction_Z);
		
		/// <summary>
		/// Leaves the per-axis friction in the first three registers.
		/// </summary>
		[DispId(21031)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_GetAnisotropicFriction_OutV3([In] [MarshalAs(UnmanagedType.U4)] int RigidBody);
		
		/// <summary>
		/// Sets the motion threshold for continuous collision detection.
		/// </summary>
		[DispId(21032)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_SetContinuousCollisionDetectionMotionTreshold([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float Treshold);
		
		[DispId(21033)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float RigidBody_GetContinuousCollisionDetectionMotionTreshold([In] [MarshalAs(UnmanagedType.U4)] int RigidBody);
		
		/// <summary>
		/// Sets the mass of a dynamic body.
		/// </summary>
		[DispId(21034)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_Dynamic_SetLinearMass([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float LinearMass);
		
		[DispId(21035)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float RigidBody_GetLinearMass([In] [MarshalAs(UnmanagedType.U4)] int RigidBody);
		
		/// <summary>
		/// Sets local inertia. CollisionShape_GetLocalInertiaPerMass_OutV3 times the mass gives a
		/// value for it; per-mass (0.4, 0.4, 0.4) at mass 2 gives (0.8, 0.8, 0.8).
		/// </summary>
		[DispId(21036)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_Dynamic_SetLocalInertia([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float LocalInertia_X, [In] [MarshalAs(UnmanagedType.R4)] float LocalInertia_Y, [In] [MarshalAs(UnmanagedType.R4)] float LocalInertia_Z);
		
		/// <summary>
		/// Leaves local inertia in the first three registers.
		/// </summary>
		[DispId(21037)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_GetLocalInertia_OutV3([In] [MarshalAs(UnmanagedType.U4)] int RigidBody);
		
		/// <summary>
		/// Leaves the 4x4 transformation shifted by TimeOffset in all sixteen registers.
		/// </summary>
		[DispId(21038)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_GetTransformation_Interpolated_OutM4([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float TimeOffset);
		
		[DispId(21039)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int RigidBody_GetCollisionPointsFromBody_OutCB([In] [MarshalAs(UnmanagedType.U4)] int RigidBody);
		
		[DispId(21040)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int RigidBody_GetCollisionPointsBetweenBodies_OutCB([In] [MarshalAs(UnmanagedType.U4)] int RigidBodyA, [In] [MarshalAs(UnmanagedType.U4)] int RigidBodyB);
		
		/// <summary>
		/// Leaves the velocity at a world point of the body in the first three registers.
		/// </summary>
		[DispId(21041)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_GetVelocityAtPoint_OutV3([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float WorldSpacePoint_X, [In] [MarshalAs(UnmanagedType.R4)] float WorldSpacePoint_Y, [In] [MarshalAs(UnmanagedType.R4)] float WorldSpacePoint_Z);
		
		[DispId(21042)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int RigidBody_GetCollisionShape([In] [MarshalAs(UnmanagedType.U4)] int RigidBody);
		
		/// <summary>
		/// Moves the body without changing its axes.
		/// </summary>
		[DispId(21043)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_SetPosition([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		/// <summary>
		/// Leaves the body position in the first three registers.
		/// </summary>
		[DispId(21044)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_GetPosition_OutV3([In] [MarshalAs(UnmanagedType.U4)] int RigidBody);
		
		/// <summary>
		/// Stores a signed integer in slot Index of the body.
		/// </summary>
		[DispId(21045)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_SetUserData([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.U4)] int Index, [In] [MarshalAs(UnmanagedType.I4)] int newValue);
		
		[DispId(21046)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.I4)]
		int RigidBody_GetUserData([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.U4)] int Index);
		
		/// <summary>
		/// Sets the restitution coefficient.
		/// </summary>
		[DispId(21047)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RigidBody_SetRestitution([In] [MarshalAs(UnmanagedType.U4)] int RigidBody, [In] [MarshalAs(UnmanagedType.R4)] float Restitution);
		
		[DispId(21048)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float RigidBody_GetRestitution([In] [MarshalAs(UnmanagedType.U4)] int RigidBody);
		
		[DispId(21049)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int RigidBody_GetFirstIntersection_Out2V3([In] [MarshalAs(UnmanagedType.R4)] float Start_X, [In] [MarshalAs(UnmanagedType.R4)] float Start_Y, [In] [MarshalAs(UnmanagedType.R4)] float Start_Z, [In] [MarshalAs(UnmanagedType.R4)] float End_X, [In] [MarshalAs(UnmanagedType.R4)] float End_Y, [In] [MarshalAs(UnmanagedType.R4)] float End_Z, [In] [MarshalAs(UnmanagedType.U4)] int RigidBody);
		
		/// <summary>
		/// Releases the collision shape; bodies and compounds built from it still hold the handle.
		/// </summary>
		[DispId(22000)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void CollisionShape_Delete([In] [MarshalAs(UnmanagedType.U4)] int CollisionShape);
		
		[DispId(22001)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int CollisionShape_Create_Box([In] [MarshalAs(UnmanagedType.R4)] float HalfWidth, [In] [MarshalAs(UnmanagedType.R4)] float HalfHeight, [In] [MarshalAs(UnmanagedType.R4)] float HalfDepth);
		
		[DispId(22002)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int CollisionShape_Create_Sphere([In] [MarshalAs(UnmanagedType.R4)] float Radius);
		
		[DispId(22003)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int CollisionShape_Create_StaticPlane([In] [MarshalAs(UnmanagedType.R4)] float NX, [In] [MarshalAs(UnmanagedType.R4)] float NY, [In] [MarshalAs(UnmanagedType.R4)] float NZ, [In] [MarshalAs(UnmanagedType.R4)] float D);
		
		[DispId(22004)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int CollisionShape_Create_Cylinder([In] [MarshalAs(UnmanagedType.R4)] float HalfWidth, [In] [MarshalAs(UnmanagedType.R4)] float HalfHeight, [In] [MarshalAs(UnmanagedType.R4)] float HalfDepth);
		
		[DispId(22005)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int CollisionShape_Create_Capsule([In] [MarshalAs(UnmanagedType.R4)] float Radius, [In] [MarshalAs(UnmanagedType.R4)] float HalfHeight);
		
		[DispId(22006)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int CollisionShape_Create_Cone([In] [MarshalAs(UnmanagedType.R4)] float Radius, [In] [MarshalAs(UnmanagedType.R4)] float HalfHeight);
		
		[DispId(22007)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int CollisionShape_Create_HeightField_UsingCPUSurface([In] [MarshalAs(UnmanagedType.U4)] int CPUSurface, [In] [MarshalAs(UnmanagedType.U4)] int UpDimension, [In] [MarshalAs(UnmanagedType.U4)] int ChannelIndex, [In] [MarshalAs(UnmanagedType.R4)] float HalfBoundHeight, [In] [MarshalAs(UnmanagedType.U4)] int FlipQuadEdges, [In] [MarshalAs(UnmanagedType.U4)] int DiamondPattern);
		
		[DispId(22008)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void CollisionShape_SetLocalScaling([In] [MarshalAs(UnmanagedType.U4)] int CollisionShape, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		[DispId(22009)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void CollisionShape_GetLocalScaling_OutV3([In] [MarshalAs(UnmanagedType.U4)] int CollisionShape);
		
		[DispId(22010)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int CollisionShape_Create_Compound();
		
		[DispId(22011)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void CollisionShape_Compound_AddChild([In] [MarshalAs(UnmanagedType.U4)] int CompoundShape, [In] [MarshalAs(UnmanagedType.U4)] int ChildShape, [In] [MarshalAs(UnmanagedType.R4)] float Pos_X, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Y, [In] [MarshalAs(UnmanagedType.R4)] float Pos_Z, [In] [MarshalAs(UnmanagedType.R4)] float XAxis_X, [In] [MarshalAs(UnmanagedType.R4)] float XAxis_Y, [In] [MarshalAs(UnmanagedType.R4)] float XAxis_Z, [In] [MarshalAs(UnmanagedType.R4)] float YAxis_X, [In] [MarshalAs(UnmanagedType.R4)] float YAxis_Y, [In] [MarshalAs(UnmanagedType.R4)] float YAxis_Z);
		
		[DispId(22012)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int CollisionShape_Create_ConvexHull();
		
		[DispId(22013)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int CollisionShape_Create_ConvexHull_FromModel([In] [MarshalAs(UnmanagedType.U4)] int Model, [In] [MarshalAs(UnmanagedType.U4)] int DetailLevel, [In] [MarshalAs(UnmanagedType.U4)] int Quality, [In] [MarshalAs(UnmanagedType.R4)] float WeldingTreshold, [In] [MarshalAs(UnmanagedType.U4)] int UseVertexSelection);
		
		[DispId(22014)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void CollisionShape_ConvexHull_AddPoint([In] [MarshalAs(UnmanagedType.U4)] int ConvexHullShape, [In] [MarshalAs(UnmanagedType.R4)] float X, [In] [MarshalAs(UnmanagedType.R4)] float Y, [In] [MarshalAs(UnmanagedType.R4)] float Z);
		
		[DispId(22015)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int CollisionShape_ConvexHull_GetNumberOfPoints([In] [MarshalAs(UnmanagedType.U4)] int ConvexHullShape);
		
		[DispId(22016)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void CollisionShape_ConvexHull_GetPoint_OutV3([In] [MarshalAs(UnmanagedType.U4)] int ConvexHullShape, [In] [MarshalAs(UnmanagedType.U4)] int Index);
		
		[DispId(22018)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void CollisionShape_ConvexHull_Optimize([In] [MarshalAs(UnmanagedType.U4)] int ConvexHullShape, [In] [MarshalAs(UnmanagedType.U4)] int Quality, [In] [MarshalAs(UnmanagedType.R4)] float WeldingTreshold);
		
		[DispId(22019)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int CollisionShape_ConvexHull_MakeCopy([In] [MarshalAs(UnmanagedType.U4)] int OldConvexHullShape);
		
		[DispId(22020)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void CollisionShape_GetLocalInertiaPerMass_OutV3([In] [MarshalAs(UnmanagedType.U4)] int CollisionShape);
		
		[DispId(22022)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float CollisionShape_GetRadius([In] [MarshalAs(UnmanagedType.U4)] int CollisionShape);
		
		[DispId(22024)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float CollisionShape_GetHalfWidth([In] [MarshalAs(UnmanagedType.U4)] int CollisionShape);
		
		[DispId(22026)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float CollisionShape_GetHalfHeight([In] [MarshalAs(UnmanagedType.U4)] int CollisionShape);
		
		[DispId(22028)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.R4)]
		float CollisionShape_GetHalfDepth([In] [MarshalAs(UnmanagedType.U4)] int CollisionShape);
		
		[DispId(22029)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int CollisionShape_GetNumberOfChildren([In] [MarshalAs(UnmanagedType.U4)] int CollisionShape);
		
		[DispId(22030)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.U4)]
		int CollisionShape_Compound_GetChild_OutM4([In] [MarshalAs(UnmanagedType.U4)] int CompoundShape, [In] [MarshalAs(UnmanagedType.U4)] int Index);
	}
}
