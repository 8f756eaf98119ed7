/*
 * Presents a native COM object to .NET as a class with one method per dispatch member. Each method
 * is an extern declaration whose body the runtime's COM interop supplies, and each call is
 * forwarded to the native object. Models, instances, cameras, surfaces, shaders, textures, lights,
 * sounds, bone frames, rigid bodies, constraints and collision shapes all travel as plain ints:
 * create and load calls return them, and later calls take them back. No method takes a string, and
 * the void methods marked _Out return nothing directly. Text and larger results therefore pass
 * through state held on the object itself: a 16-bit character buffer, the X1..W4 slots and a
 * contact buffer. Callers stage input before a call and collect output after it, on the same
 * instance.
 */
namespace QuareVik
{
	using System.Runtime.InteropServices;
	using System.Runtime.CompilerServices;
	using System;
	

	/// <summary>
	/// Because of ComImport and the Guid, `new MELROVELClass()` asks COM to create the object
	/// registered under that CLSID; no managed constructor code runs. ClassInterfaceType.None means
	/// no class interface is generated, so callers reach the object through the interfaces it
	/// implements. TypeLibTypeFlags.FCanCreate marks the type as creatable and FControl marks it as
	/// a control. ComSourceInterfaces names the outgoing event interface as a null-separated list
	/// ending in a double null. Implementing _DDFPGEEvents_Event is what lets managed handlers
	/// attach to those events.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl), Guid("5E59055B-2F49-489B-BA8F-F3C50E51782D"), ComSourceInterfaces("QuareVik._DDFPGEEvents\0\0"), ComImport()]
	public class MELROVELClass : _DDFPGE, QuareVik.MELROVEL, QuareVik._DDFPGEEvents_Event
	{
		/// <summary>
		/// Every method below carries the same three attributes, so this note covers all of them.
		/// DispId is the dispatch member number that a call maps to. InternalCall together with
		/// MethodCodeType.Runtime means the method has no IL body and the runtime generates the
		/// forwarding code. PreserveSig keeps the native signature as declared, so an HRESULT is
		/// not rewritten into an exception. The int returned here is therefore the only status this
		/// call reports to managed code. Its meaning is defined on the native side.
		/// </summary>
		[DispId(1000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Engine_Initiate();
		
		/// <summary>
		/// Takes no arguments, so the directory text can only come from the character buffer. Fill
		/// it beforehand with WriteToStringBuffer and SetLengthOfStringBuffer on the same instance.
		/// The same rule holds for every member ending in _InSB.
		/// </summary>
		[DispId(1001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Engine_SetCurrentDirectory_InSB();
		
		/// <summary>
		/// Takes no handle, so it works on the object's resources as a whole rather than on one of
		/// them. Any int handle the caller kept is still only a number on the managed side after
		/// this returns.
		/// </summary>
		[DispId(1002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Engine_RemoveUnusedResources();
		
		/// <summary>
		/// ID can be any int handle returned by the create and load calls. The returned int is a
		/// type code whose values are set natively. Where a parameter such as DrawSurfaceOrTexture
		/// accepts more than one kind of handle, this is the call that maps a handle back to its
		/// kind.
		/// </summary>
		[DispId(1003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Engine_GetTypeFromID(int ID);
		
		/// <summary>
		/// Automatic is an int rather than a bool, which is how COM passes it. The numbers that
		/// count as on and off are decided natively. Engine_GetAutomaticSwapChain below returns the
		/// same kind of int.
		/// </summary>
		[DispId(1004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Engine_SetAutomaticSwapChain(int Automatic);
		
		[DispId(1005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Engine_GetAutomaticSwapChain();
		
		/// <summary>
		/// Takes no arguments and returns nothing. It has no side channel of its own, so its effect
		/// can only be seen through later calls such as rendering.
		/// </summary>
		[DispId(1006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Engine_UpdateSwapChain();
		
		/// <summary>
		/// Also reads its path from the character buffer. It differs from
		/// Engine_SetCurrentDirectory_InSB only in how the native side interprets that text, which
		/// these signatures don't show.
		/// </summary>
		[DispId(1007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Engine_SetCurrentDirectoryRelativeToApplicationPath_InSB();
		
		[DispId(2000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void WriteToStringBuffer(int Index, short NewCharacter);
		
		[DispId(2001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern short ReadFromStringBuffer(int Index);
		
		/// <summary>
		/// Returns the buffer's current length. _OutSB calls are the ones expected to change it, so
		/// read it again after each one rather than caching it.
		/// </summary>
		[DispId(2002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int GetLengthOfStringBuffer();
		
		/// <summary>
		/// Sets the buffer length on its own, separately from the characters, so writing text takes
		/// both this call and a loop of WriteToStringBuffer. The buffer belongs to this object
		/// instance and no call takes a buffer handle. Two string operations interleaved on the
		/// same instance therefore share one buffer.
		/// </summary>
		[DispId(2003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void SetLengthOfStringBuffer(int NewSize);
		
		/// <summary>
		/// By their names, SetX1 through SetW4 and the matching getters form sixteen float slots:
		/// four components (X, Y, Z, W) for each of four rows (1 to 4). Each crosses the COM
		/// boundary separately, so setting all sixteen costs sixteen calls.
		/// </summary>
		[DispId(2004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void SetX1(float newValue);
		
		[DispId(2005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void SetY1(float newValue);
		
		[DispId(2006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void SetZ1(float newValue);
		
		[DispId(2007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void SetW1(float newValue);
		
		[DispId(2008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void SetX2(float newValue);
		
		[DispId(2009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void SetY2(float newValue);
		
		[DispId(2010), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void SetZ2(float newValue);
		
		[DispId(2011), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void SetW2(float newValue);
		
		[DispId(2012), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void SetX3(float newValue);
		
		[DispId(2013), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void SetY3(float newValue);
		
		[DispId(2014), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void SetZ3(float newValue);
		
		[DispId(2015), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void SetW3(float newValue);
		
		[DispId(2016), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void SetX4(float newValue);
		
		[DispId(2017), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void SetY4(float newValue);
		
		[DispId(2018), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void SetZ4(float newValue);
		
		[DispId(2019), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void SetW4(float newValue);
		
		/// <summary>
		/// The getters read the slots one float at a time. The void _OutV3, _OutV4, _OutM3 and
		/// _OutM4 methods have no return value and no out parameter, so these getters are the way
		/// to read what they produce. A full 4×4 result takes all sixteen getter calls, one per
		/// element.
		/// </summary>
		[DispId(2020), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float GetX1();
		
		[DispId(2021), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float GetY1();
		
		[DispId(2022), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float GetZ1();
		
		[DispId(2023), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float GetW1();
		
		[DispId(2024), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float GetX2();
		
		[DispId(2025), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float GetY2();
		
		[DispId(2026), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float GetZ2();
		
		[DispId(2027), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float GetW2();
		
		[DispId(2028), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float GetX3();
		
		[DispId(2029), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float GetY3();
		
		[DispId(2030), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float GetZ3();
		
		[DispId(2031), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float GetW3();
		
		[DispId(2032), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float GetX4();
		
		[DispId(2033), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float GetY4();
		
		[DispId(2034), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float GetZ4();
		
		[DispId(2035), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float GetW4();
		
		/// <summary>
		/// Returns the number of entries in the contact buffer. The ReadFromContactBuffer_ methods
		/// take an Index into it, and the _OutCB calls in the physics and rigid-body sections are
		/// the ones named as filling it.
		/// </summary>
		[DispId(2036), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int GetLengthOfContactBuffer();
		
		/// <summary>
		/// Returns an int of the same handle kind that the RigidBody_ methods take.
		/// ReadFromContactBuffer_BodyB below returns the other body of the same entry.
		/// </summary>
		[DispId(2037), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int ReadFromContactBuffer_BodyA(int Index);
		
		[DispId(2038), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int ReadFromContactBuffer_BodyB(int Index);
		
		/// <summary>
		/// Returns nothing directly. The contact's position and, in the next method, its normal are
		/// read afterwards with the slot getters. Read them before any other _Out call on this
		/// instance, which may use the same slots.
		/// </summary>
		[DispId(2039), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void ReadFromContactBuffer_Position_OutV3(int Index);
		
		[DispId(2040), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void ReadFromContactBuffer_Normal_OutV3(int Index);
		
		/// <summary>
		/// The one contact field returned as a plain float, so it needs no follow-up getter calls.
		/// </summary>
		[DispId(2041), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float ReadFromContactBuffer_Impulse(int Index);
		
		/// <summary>
		/// Returns a new model handle. The int is the only reference the caller holds, so it has to
		/// be kept for every later Model_ call and for Instance_Create.
		/// </summary>
		[DispId(3000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_CreateEmpty();
		
		/// <summary>
		/// After this call the int still exists in managed code but refers to a deleted model.
		/// Instances created from the model are not passed here, so how they are affected is
		/// decided natively.
		/// </summary>
		[DispId(3001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Delete(int Model);
		
		/// <summary>
		/// Mixes two kinds of int. Model and Texture are handles. PartIndex and TextureChannel are
		/// positions: the first counts parts within the model, the second names a slot in that
		/// part. A PartIndex can shift when parts are deleted or swapped, while a handle does not.
		/// </summary>
		[DispId(3002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_SetTexture(int Model, int PartIndex, int TextureChannel, int Texture);
		
		/// <summary>
		/// Same layout as the texture setter, with a shader handle, for example one from
		/// Shader_LoadAsMaterial_InSB, in place of the texture and a shader channel as the slot.
		/// </summary>
		[DispId(3003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_SetShader(int Model, int PartIndex, int ShaderChannel, int MaterialShader);
		
		/// <summary>
		/// Takes the new part's name from the character buffer. PreallocatedTriangleCount is only a
		/// capacity hint and adds no triangles; triangles are added with Model_Part_InsertTriangle.
		/// The returned int is the new part's index.
		/// </summary>
		[DispId(3004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_Part_Create_InSB(int Model, int PreallocatedTriangleCount);
		
		/// <summary>
		/// This plain delete and Model_Part_Delete_PreserveOrder are separate members. Code that
		/// stores part indexes should not assume this one keeps the remaining parts in their old
		/// order.
		/// </summary>
		[DispId(3005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_Delete(int Model, int PartIndex);
		
		/// <summary>
		/// The count is the bound for PartIndex loops. Read it again after any create or delete
		/// instead of caching it.
		/// </summary>
		[DispId(3006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_GetNumberOfParts(int Model);
		
		/// <summary>
		/// Writes the part's name into the character buffer, replacing what the buffer held. Read
		/// it back with GetLengthOfStringBuffer and ReadFromStringBuffer.
		/// </summary>
		[DispId(3007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_GetName_OutSB(int Model, int PartIndex);
		
		/// <summary>
		/// Renaming takes three steps. For example, to name part 2 of model m "ab":
		/// WriteToStringBuffer(0,(short)'a'), WriteToStringBuffer(1,(short)'b'),
		/// SetLengthOfStringBuffer(2), then this call with (m, 2).
		/// </summary>
		[DispId(3008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_SetName_InSB(int Model, int PartIndex);
		
		/// <summary>
		/// Adds one triangle to the part. The returned int is the TriangleIndex used by the
		/// Vertice_ setters that follow.
		/// </summary>
		[DispId(3009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_Part_InsertTriangle(int Model, int PartIndex);
		
		[DispId(3010), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_Part_GetTriangleCount(int Model, int PartIndex);
		
		/// <summary>
		/// TriangleIndex and VerticeIndex together address one corner of one triangle, so setting a
		/// triangle's three positions takes three calls that differ only in VerticeIndex.
		/// </summary>
		[DispId(3011), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_Vertice_SetPos(int Model, int PartIndex, int TriangleIndex, int VerticeIndex, float X, float Y, float Z);
		
		/// <summary>
		/// Takes two UV pairs per corner, four floats in all. Model_Part_Vertice_GetTexCoord_OutV4
		/// reads them back as one four-component result in the slots.
		/// </summary>
		[DispId(3012), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_Vertice_SetTexCoord(int Model, int PartIndex, int TriangleIndex, int VerticeIndex, float U1, float V1, float U2, float V2);
		
		/// <summary>
		/// Four colour floats per corner. Model_Part_Vertice_GetColor_OutV4 reads the same four
		/// back.
		/// </summary>
		[DispId(3013), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_Vertice_SetColor(int Model, int PartIndex, int TriangleIndex, int VerticeIndex, float Red, float Green, float Blue, float Alpha);
		
		[DispId(3014), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_Vertice_SetNormal(int Model, int PartIndex, int TriangleIndex, int VerticeIndex, float X, float Y, float Z);
		
		/// <summary>
		/// SetA and SetB each store four floats per corner. The interface gives them no meaning;
		/// Model_Part_Vertice_GetA_OutV4 and Model_Part_Vertice_GetB_OutV4 return them unchanged in
		/// shape.
		/// </summary>
		[DispId(3015), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_Vertice_SetA(int Model, int PartIndex, int TriangleIndex, int VerticeIndex, float X, float Y, float Z, float W);
		
		[DispId(3016), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_Vertice_SetB(int Model, int PartIndex, int TriangleIndex, int VerticeIndex, float X, float Y, float Z, float W);
		
		/// <summary>
		/// The vertex getters below write into the slots rather than returning values. V3 results
		/// fill three components and V4 results fill four.
		/// </summary>
		[DispId(3017), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_Vertice_GetPos_OutV3(int Model, int PartIndex, int TriangleIndex, int VerticeIndex);
		
		[DispId(3018), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_Vertice_GetTexCoord_OutV4(int Model, int PartIndex, int TriangleIndex, int VerticeIndex);
		
		[DispId(3019), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_Vertice_GetColor_OutV4(int Model, int PartIndex, int TriangleIndex, int VerticeIndex);
		
		[DispId(3020), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_Vertice_GetNormal_OutV3(int Model, int PartIndex, int TriangleIndex, int VerticeIndex);
		
		[DispId(3021), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_Vertice_GetA_OutV4(int Model, int PartIndex, int TriangleIndex, int VerticeIndex);
		
		[DispId(3022), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_Vertice_GetB_OutV4(int Model, int PartIndex, int TriangleIndex, int VerticeIndex);
		
		/// <summary>
		/// Takes no arguments, so the file name comes from the character buffer. The returned int
		/// is the loaded model's handle.
		/// </summary>
		[DispId(3023), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_LoadFromFile_InSB();
		
		/// <summary>
		/// Writes the model to the file named in the character buffer. The int it returns is its
		/// only report of the outcome.
		/// </summary>
		[DispId(3024), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_SaveToFile_InSB(int Model);
		
		/// <summary>
		/// Binds a texture by the name held in the character buffer rather than by handle. It does
		/// the same job as Model_Part_SetTexture for callers that know only the texture's name.
		/// </summary>
		[DispId(3025), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_SetTexture_ByName_InSB(int Model, int PartIndex, int TextureChannel);
		
		[DispId(3026), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_SetShader_ByName_InSB(int Model, int PartIndex, int ShaderChannel);
		
		/// <summary>
		/// Returns a texture handle. To get the name in that slot as text, use
		/// Model_Part_GetTextureName_OutSB below.
		/// </summary>
		[DispId(3027), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_Part_GetTexture(int Model, int PartIndex, int TextureChannel);
		
		[DispId(3028), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_Part_GetShader(int Model, int PartIndex, int ShaderChannel);
		
		[DispId(3029), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_GetTextureName_OutSB(int Model, int PartIndex, int TextureChannel);
		
		[DispId(3030), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_GetShaderName_OutSB(int Model, int PartIndex, int ShaderChannel);
		
		/// <summary>
		/// Both the filter and the culling settings further down are set and read as text through
		/// the buffer, not as int codes. The accepted names are defined natively.
		/// </summary>
		[DispId(3031), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_SetFilterUsingName_InSB(int Model);
		
		[DispId(3032), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_GetFilterName_OutSB(int Model);
		
		[DispId(3033), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_Delete_PreserveOrder(int Model, int PartIndex);
		
		/// <summary>
		/// Swaps two parts' positions in the rendering order. Any PartIndex the caller stored for
		/// either part then points at the other part.
		/// </summary>
		[DispId(3034), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_SwapRenderingOrder(int Model, int PartIndexA, int PartIndexB);
		
		[DispId(3035), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_DeleteTriangle(int Model, int PartIndex, int TriangleIndex);
		
		/// <summary>
		/// The triangle deletes follow the same two-variant pattern as the part deletes. Stored
		/// TriangleIndex values may only stay valid with the PreserveOrder variant.
		/// </summary>
		[DispId(3036), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_DeleteTriangle_PreserveOrder(int Model, int PartIndex, int TriangleIndex);
		
		[DispId(3037), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_SwapTriangleRenderingOrder(int Model, int PartIndex, int TriangleIndexA, int TriangleIndexB);
		
		/// <summary>
		/// Selected is a float rather than an int. CollisionShape_Create_ConvexHull_FromModel takes
		/// a UseVertexSelection flag that can refer to these values.
		/// </summary>
		[DispId(3038), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_Vertice_SetSelected(int Model, int PartIndex, int TriangleIndex, int VerticeIndex, float Selected);
		
		[DispId(3039), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Model_Part_Vertice_GetSelected(int Model, int PartIndex, int TriangleIndex, int VerticeIndex);
		
		/// <summary>
		/// Returns a separate model handle. The copy must be deleted on its own; deleting the
		/// source does not take the copy's handle with it.
		/// </summary>
		[DispId(3040), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_CreateCopy(int Model);
		
		/// <summary>
		/// Copies one triangle from one part of a model to a part that may belong to another model.
		/// The returned int is the triangle's index in the destination part.
		/// </summary>
		[DispId(3041), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_Part_Triangle_CreateCopy(int SourceModel, int SourcePartIndex, int SourceTriangleIndex, int DestModel, int DestPartIndex);
		
		[DispId(3042), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_Triangle_Flip(int Model, int PartIndex, int TriangleIndex);
		
		/// <summary>
		/// OverrideChannel is the same kind of index that Instance_SetTextureOverride takes. That
		/// shared channel is where a part's texture slot and an instance-supplied surface or
		/// texture meet.
		/// </summary>
		[DispId(3043), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_SetTextureOverride(int Model, int PartIndex, int TextureChannel, int OverrideChannel);
		
		[DispId(3044), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_Part_GetTextureOverride(int Model, int PartIndex, int TextureChannel);
		
		[DispId(3045), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_SetCullingUsingName_InSB(int Model);
		
		[DispId(3046), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_GetCullingName_OutSB(int Model);
		
		/// <summary>
		/// Each part carries a minimum and a maximum detail level as ints. Instance_SetDetailLevel
		/// and the automatic detail calls choose a level per instance, against which these bounds
		/// can be compared.
		/// </summary>
		[DispId(3047), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_SetMinDetailLevel(int Model, int PartIndex, int DetailLevel);
		
		[DispId(3048), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_Part_GetMinDetailLevel(int Model, int PartIndex);
		
		[DispId(3049), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_SetMaxDetailLevel(int Model, int PartIndex, int DetailLevel);
		
		[DispId(3050), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_Part_GetMaxDetailLevel(int Model, int PartIndex);
		
		/// <summary>
		/// Copies parts between two existing models. Unlike Model_CreateCopy, it makes no new
		/// handle, so DestModel has to exist already.
		/// </summary>
		[DispId(3051), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_CopyAllParts(int SourceModel, int DestModel);
		
		[DispId(3052), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_GetNumberOfBones(int Model);
		
		/// <summary>
		/// Takes the bone's name from the character buffer and returns its BoneIndex. That index is
		/// also what Model_Bone_SetParentIndex takes as ParentIndex.
		/// </summary>
		[DispId(3053), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_Bone_Create_InSB(int Model);
		
		[DispId(3054), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Bone_GetName_OutSB(int Model, int BoneIndex);
		
		[DispId(3055), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Bone_SetName_InSB(int Model, int BoneIndex);
		
		/// <summary>
		/// Reorders two bones in the hierarchy list. Any stored BoneIndex, including a parent index
		/// held by another bone, then refers to the other slot.
		/// </summary>
		[DispId(3056), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Bone_SwapHierarchyOrder(int Model, int BoneIndexA, int BoneIndexB);
		
		[DispId(3057), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Bone_SetParentIndex(int Model, int BoneIndex, int ParentIndex);
		
		[DispId(3058), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_Bone_GetParentIndex(int Model, int BoneIndex);
		
		[DispId(3059), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Bone_SetLength(int Model, int BoneIndex, float Length);
		
		[DispId(3060), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Model_Bone_GetLength(int Model, int BoneIndex);
		
		/// <summary>
		/// Positions can be set in object space or in parent space. These are two views of one
		/// bone: which one is stored and which is derived is decided natively.
		/// </summary>
		[DispId(3061), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Bone_SetObjectSpacePos(int Model, int BoneIndex, float X, float Y, float Z);
		
		[DispId(3062), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Bone_GetObjectSpacePos_OutV3(int Model, int BoneIndex);
		
		[DispId(3063), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Bone_SetParentSpacePos(int Model, int BoneIndex, float X, float Y, float Z);
		
		[DispId(3064), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Bone_GetParentSpacePos_OutV3(int Model, int BoneIndex);
		
		/// <summary>
		/// Only the Y and Z axes pass through this interface for bones.
		/// </summary>
		[DispId(3065), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Bone_SetYAxis(int Model, int BoneIndex, float X, float Y, float Z);
		
		[DispId(3066), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Bone_GetYAxis_OutV3(int Model, int BoneIndex);
		
		[DispId(3067), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Bone_SetZAxis(int Model, int BoneIndex, float X, float Y, float Z);
		
		[DispId(3068), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Bone_GetZAxis_OutV3(int Model, int BoneIndex);
		
		[DispId(3069), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Bone_Delete(int Model, int BoneIndex);
		
		[DispId(3070), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Bone_Delete_PreserveOrder(int Model, int BoneIndex);
		
		/// <summary>
		/// Stores four floats per corner that relate the vertex to bones.
		/// Model_Part_Vertice_GetBoneData_OutV4 returns the same four.
		/// </summary>
		[DispId(3071), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_Vertice_SetBoneData(int Model, int PartIndex, int TriangleIndex, int VerticeIndex, float X, float Y, float Z, float W);
		
		[DispId(3072), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Part_Vertice_GetBoneData_OutV4(int Model, int PartIndex, int TriangleIndex, int VerticeIndex);
		
		/// <summary>
		/// Returned as a plain float, unlike the bounding box corners below, which come back
		/// through the slots.
		/// </summary>
		[DispId(3073), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Model_GetBoundingSphereRadius(int Model);
		
		/// <summary>
		/// The multiplier is a float paired with Model_SetBoundMultiplier. Its effect on the radius
		/// and box getters is decided natively.
		/// </summary>
		[DispId(3074), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Model_GetBoundMultiplier(int Model);
		
		[DispId(3075), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_SetBoundMultiplier(int Model, float Multiplier);
		
		[DispId(3076), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_GetBoundingBoxMinimum_OutV3(int Model);
		
		[DispId(3077), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_GetBoundingBoxMaximum_OutV3(int Model);
		
		/// <summary>
		/// Three free floats per bone, read back with Model_Bone_GetUserData_OutV3.
		/// BoneFrame_SetUserData carries the same three values per bone in a bone frame.
		/// </summary>
		[DispId(3078), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Bone_SetUserData(int Model, int BoneIndex, float X, float Y, float Z);
		
		[DispId(3079), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Bone_GetUserData_OutV3(int Model, int BoneIndex);
		
		/// <summary>
		/// Takes the shape's name from the character buffer and the shape kind as an int code. The
		/// returned int is the ShapeIndex, which the later Model_Shape_ calls take.
		/// </summary>
		[DispId(3080), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_Shape_Create_InSB(int Model, int ShapeType);
		
		[DispId(3081), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_GetName_OutSB(int Model, int ShapeIndex);
		
		[DispId(3082), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_SetName_InSB(int Model, int ShapeIndex);
		
		[DispId(3083), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_Delete(int Model, int ShapeIndex);
		
		[DispId(3084), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_Delete_PreserveOrder(int Model, int ShapeIndex);
		
		[DispId(3085), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_GetNumberOfShapes(int Model);
		
		/// <summary>
		/// Shapes have a position and three axes, each set with its own call. The extent setters
		/// further down (Radius, HalfWidth, HalfHeight, HalfDepth) give the size.
		/// </summary>
		[DispId(3086), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_SetPos(int Model, int ShapeIndex, float X, float Y, float Z);
		
		[DispId(3087), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_GetPos_OutV3(int Model, int ShapeIndex);
		
		[DispId(3088), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_SetXAxis(int Model, int ShapeIndex, float X, float Y, float Z);
		
		[DispId(3089), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_GetXAxis_OutV3(int Model, int ShapeIndex);
		
		[DispId(3090), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_SetYAxis(int Model, int ShapeIndex, float X, float Y, float Z);
		
		[DispId(3091), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_GetYAxis_OutV3(int Model, int ShapeIndex);
		
		[DispId(3092), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_SetZAxis(int Model, int ShapeIndex, float X, float Y, float Z);
		
		[DispId(3093), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_GetZAxis_OutV3(int Model, int ShapeIndex);
		
		[DispId(3094), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_SetShapeType(int Model, int ShapeIndex, int ShapeType);
		
		[DispId(3095), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_Shape_GetShapeType(int Model, int ShapeIndex);
		
		[DispId(3096), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_SetCollisionType(int Model, int ShapeIndex, int CollisionType);
		
		[DispId(3097), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_Shape_GetCollisionType(int Model, int ShapeIndex);
		
		[DispId(3098), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_SetRadius(int Model, int ShapeIndex, float Radius);
		
		[DispId(3099), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Model_Shape_GetRadius(int Model, int ShapeIndex);
		
		[DispId(3100), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_SetHalfWidth(int Model, int ShapeIndex, float HalfWidth);
		
		[DispId(3101), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Model_Shape_GetHalfWidth(int Model, int ShapeIndex);
		
		[DispId(3102), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_SetHalfHeight(int Model, int ShapeIndex, float HalfHeight);
		
		[DispId(3103), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Model_Shape_GetHalfHeight(int Model, int ShapeIndex);
		
		[DispId(3104), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_SetHalfDepth(int Model, int ShapeIndex, float HalfDepth);
		
		[DispId(3105), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Model_Shape_GetHalfDepth(int Model, int ShapeIndex);
		
		/// <summary>
		/// Besides its axes and extents, a shape holds a list of points. Use this count as the
		/// bound for PointIndex loops.
		/// </summary>
		[DispId(3106), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_Shape_GetNumberOfPoints(int Model, int ShapeIndex);
		
		[DispId(3107), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_GetPoint_OutV3(int Model, int ShapeIndex, int PointIndex);
		
		[DispId(3108), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_SetPoint(int Model, int ShapeIndex, int PointIndex, float X, float Y, float Z);
		
		/// <summary>
		/// Appends a point and returns its index. There are two deletes, with and without
		/// PreserveOrder, so stored PointIndex values follow the same rule as part and triangle
		/// indexes.
		/// </summary>
		[DispId(3109), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Model_Shape_InsertPoint(int Model, int ShapeIndex, float X, float Y, float Z);
		
		[DispId(3110), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_DeletePoint(int Model, int ShapeIndex, int PointIndex);
		
		[DispId(3111), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_DeletePoint_PreserveOrder(int Model, int ShapeIndex, int PointIndex);
		
		[DispId(3112), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_SwapOrder(int Model, int ShapeIndexA, int ShapeIndexB);
		
		[DispId(3113), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Model_Shape_SwapPointOrder(int Model, int ShapeIndex, int PointIndexA, int PointIndexB);
		
		/// <summary>
		/// Index picks one of several four-float user slots on the instance.
		/// Instance_GetUserDefinedData_OutV4 returns the same slot through the shared slots.
		/// </summary>
		[DispId(4000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_SetUserDefinedData(int Instance, int Index, float X, float Y, float Z, float W);
		
		[DispId(4001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_GetUserDefinedData_OutV4(int Instance, int Index);
		
		/// <summary>
		/// Creates an instance that refers to a model handle. Instance_ReplaceModel later points it
		/// at another model without making a new instance handle.
		/// </summary>
		[DispId(4002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Instance_Create(int Model);
		
		[DispId(4003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_ReplaceModel(int Instance, int Model);
		
		/// <summary>
		/// Position and each axis are set by separate calls. A full placement therefore takes four
		/// calls, and the axes are not made orthogonal to each other on the managed side.
		/// </summary>
		[DispId(4004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_SetPosition(int Instance, float X, float Y, float Z);
		
		[DispId(4005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_SetXAxis(int Instance, float X, float Y, float Z);
		
		[DispId(4006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_SetYAxis(int Instance, float X, float Y, float Z);
		
		[DispId(4007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_SetZAxis(int Instance, float X, float Y, float Z);
		
		[DispId(4008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_GetPosition_OutV3(int Instance);
		
		[DispId(4009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_GetXAxis_OutV3(int Instance);
		
		[DispId(4010), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_GetYAxis_OutV3(int Instance);
		
		[DispId(4011), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_GetZAxis_OutV3(int Instance);
		
		/// <summary>
		/// Visibility is stored per ShaderChannel, and Camera_RenderScene takes a ShaderChannel
		/// argument. An instance can therefore be shown in one channel and hidden in another.
		/// </summary>
		[DispId(4012), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_SetVisibility(int Instance, int ShaderChannel, int Visible);
		
		[DispId(4013), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Instance_GetVisibility(int Instance, int ShaderChannel);
		
		/// <summary>
		/// Mirrored is an int flag, set and read as a number.
		/// </summary>
		[DispId(4014), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_SetMirrored(int Instance, int Mirrored);
		
		[DispId(4015), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Instance_GetMirrored(int Instance);
		
		[DispId(4016), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_Delete(int Instance);
		
		[DispId(4017), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_SetColor(int Instance, float Red, float Green, float Blue, float Alpha);
		
		[DispId(4018), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_GetColor_OutV4(int Instance);
		
		/// <summary>
		/// Writes the instance's full 4×4 system into the slots, which takes sixteen getter calls
		/// to read back.
		/// </summary>
		[DispId(4019), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_Get4x4System_OutM4(int Instance);
		
		/// <summary>
		/// One int parameter accepts either a draw surface or a texture handle, so the native side
		/// has to tell the two apart from the value alone. Engine_GetTypeFromID is the call that
		/// reports which kind a handle is.
		/// </summary>
		[DispId(4020), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_SetTextureOverride(int Instance, int OverrideChannel, int DrawSurfaceOrTexture);
		
		[DispId(4021), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Instance_GetTextureOverride(int Instance, int OverrideChannel);
		
		/// <summary>
		/// Detail level comes as an int pair of calls and, further down, as a float pair
		/// (Instance_SetDetailLevel_Float). The automatic flag decides whether
		/// Enviroment_UpdateAutomaticDetailLevels may change it.
		/// </summary>
		[DispId(4022), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_SetDetailLevel(int Instance, int DetailLevel);
		
		[DispId(4023), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Instance_GetDetailLevel(int Instance);
		
		[DispId(4024), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_SetAutoDetailLevel(int Instance, int AutoDetailLevel);
		
		[DispId(4025), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Instance_GetAutoDetailLevel(int Instance);
		
		/// <summary>
		/// Attaches a bone frame created by the BoneFrame_ calls to this instance. The frame handle
		/// stays owned by the caller and is deleted separately with BoneFrame_Delete.
		/// </summary>
		[DispId(4026), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_AssignBoneFrame(int Instance, int BoneFrame);
		
		/// <summary>
		/// A one-off placement from the body's current transform. UseLocalScaling is an int flag.
		/// </summary>
		[DispId(4027), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_PlaceAtRigidBody(int Instance, int RigidBody, int UseLocalScaling);
		
		/// <summary>
		/// The Interpolated variant also takes TimeOffset, matching
		/// RigidBody_GetTransformation_Interpolated_OutM4.
		/// </summary>
		[DispId(4028), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_PlaceAtRigidBody_Interpolated(int Instance, int RigidBody, float TimeOffset, int UseLocalScaling);
		
		/// <summary>
		/// Unlike the Place calls, this stores a link, which Instance_GetFollowedRigidBody reads
		/// back. Physics_LetInstancesFollowRigidBodies takes no instance arguments, so it can only
		/// act on links stored here.
		/// </summary>
		[DispId(4029), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_FollowRigidBody(int Instance, int RigidBody, int UseLocalScaling);
		
		[DispId(4030), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Instance_GetFollowedRigidBody(int Instance);
		
		[DispId(4031), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Instance_SetDetailLevel_Float(int Instance, float DetailLevel);
		
		[DispId(4032), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Instance_GetDetailLevel_Float(int Instance);
		
		/// <summary>
		/// Renders through InputCamera into OutputSurface, a draw surface handle such as the one
		/// DrawSurface_GetFinalOutput returns. Only instances made visible in ShaderChannel through
		/// Instance_SetVisibility are considered for that channel.
		/// </summary>
		[DispId(5000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Camera_RenderScene(int InputCamera, int OutputSurface, int ShaderChannel);
		
		[DispId(5001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Camera_Create();
		
		/// <summary>
		/// One camera holds a single field of view, so each of these setters can replace what
		/// another set. Camera_IsFieldOfViewVertical reports which axis the stored angle belongs
		/// to.
		/// </summary>
		[DispId(5002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Camera_SetHorizontalFOV_InRadians(int Camera, float FOV);
		
		[DispId(5003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Camera_SetVerticalFOV_InRadians(int Camera, float FOV);
		
		/// <summary>
		/// The degree setters take the same angle as the radian setters in other units: 90 degrees
		/// is π/2, about 1.5708 radians.
		/// </summary>
		[DispId(5004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Camera_SetHorizontalFOV_InDegrees(int Camera, float FOV);
		
		[DispId(5005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Camera_SetVerticalFOV_InDegrees(int Camera, float FOV);
		
		/// <summary>
		/// Ten floats: position, target point and up vector, three each. For example, (0,0,-10),
		/// (0,0,0) and (0,1,0) puts the camera 10 units back along -Z facing the origin with +Y up.
		/// Camera_GetPosition_OutV3, Camera_GetTarget_OutV3 and Camera_GetUp_OutV3 return each
		/// triple.
		/// </summary>
		[DispId(5006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Camera_Place(int Camera, float Position_X, float Position_Y, float Position_Z, float Target_X, float Target_Y, float Target_Z, float Up_X, float Up_Y, float Up_Z);
		
		[DispId(5007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Camera_GetPosition_OutV3(int Camera);
		
		[DispId(5008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Camera_GetTarget_OutV3(int Camera);
		
		[DispId(5009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Camera_GetUp_OutV3(int Camera);
		
		[DispId(5010), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Camera_Delete(int Camera);
		
		[DispId(5011), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Camera_GetFieldOfViewInRadians(int Camera);
		
		[DispId(5012), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Camera_GetFieldOfViewInDegrees(int Camera);
		
		[DispId(5013), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Camera_IsFieldOfViewVertical(int Camera);
		
		[DispId(5014), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Camera_Get4x4System_OutM4(int Camera);
		
		/// <summary>
		/// The plane is passed as a normal (NX, NY, NZ) and a distance D, plus a separate
		/// RefractiveMultiplier. Camera_GetCuttingPlane_OutV4 returns the first four values, and
		/// the multiplier is read with its own getter.
		/// </summary>
		[DispId(5015), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Camera_GiveCuttingPlane(int Camera, float NX, float NY, float NZ, float D, float RefractiveMultiplier);
		
		[DispId(5016), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Camera_RemoveCuttingPlane(int Camera);
		
		[DispId(5017), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Camera_HasCuttingPlane(int Camera);
		
		[DispId(5018), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Camera_GetCuttingPlane_OutV4(int Camera);
		
		[DispId(5019), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Camera_GetRefractiveMultiplier(int Camera);
		
		/// <summary>
		/// Orthogonal is an int flag. The half-width and half-height calls that follow give the
		/// camera's extents for that mode.
		/// </summary>
		[DispId(5020), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Camera_IsOrthogonal(int Camera);
		
		[DispId(5021), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Camera_SetOrthogonal(int Camera, int Orthogonal);
		
		[DispId(5022), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Camera_GetHalfWidth(int Camera);
		
		[DispId(5023), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Camera_SetHalfWidth(int Camera, float HalfWidth);
		
		[DispId(5024), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Camera_GetHalfHeight(int Camera);
		
		[DispId(5025), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Camera_SetHalfHeight(int Camera, float HalfHeight);
		
		[DispId(5026), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Camera_GetDirection_OutV3(int Camera);
		
		/// <summary>
		/// DebugViewIndex picks one debug view per camera, and Visible is an int flag.
		/// </summary>
		[DispId(5027), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Camera_GetDebugViewVisibility(int Camera, int DebugViewIndex);
		
		[DispId(5028), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Camera_SetDebugViewVisibility(int Camera, int DebugViewIndex, int Visible);
		
		/// <summary>
		/// Renders a single instance rather than the scene, with twelve arguments. They give the
		/// shader override, a filter index, a rendering method code, a depth-buffer flag, a colour
		/// as four floats and a Part. Every code is an int defined natively.
		/// </summary>
		[DispId(5029), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Camera_RenderInstance(int InputCamera, int OutputSurface, int Instance, int MaterialShaderOverride, int FilterIndex, int RenderingMethod, int UseDepthBuffer, float InstanceColor_Red, float InstanceColor_Green, float InstanceColor_Blue, float InstanceColor_Alpha, int Part);
		
		/// <summary>
		/// Each of the three shader loaders, including Shader_LoadAsPostEffect_InSB and
		/// Shader_LoadAsDrawShader_InSB, reads a file name from the character buffer and returns a
		/// handle. Which loader was used decides where the handle fits: material slots,
		/// PostEffect_RenderShader or Draw_RenderQuad.
		/// </summary>
		[DispId(6000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Shader_LoadAsMaterial_InSB();
		
		[DispId(6001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Shader_LoadAsPostEffect_InSB();
		
		[DispId(6002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Shader_GetFilename_OutSB(int Shader);
		
		/// <summary>
		/// Shader_Unlock and Texture_Unlock take only a handle and return nothing.
		/// </summary>
		[DispId(6003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Shader_Unlock(int Shader);
		
		[DispId(6004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Shader_UseAsDefaultMaterialShader(int MaterialShader);
		
		/// <summary>
		/// A single float for the whole object, not tied to a shader handle. Shader_GetGlobalTime
		/// reads it back.
		/// </summary>
		[DispId(6005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Shader_SetGlobalTime(float newValue);
		
		[DispId(6006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Shader_GetGlobalTime();
		
		[DispId(6007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Shader_LoadAsDrawShader_InSB();
		
		/// <summary>
		/// Takes nothing and returns a surface handle, which can be used as the OutputSurface of
		/// the render and draw calls.
		/// </summary>
		[DispId(7000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int DrawSurface_GetFinalOutput();
		
		/// <summary>
		/// CreateFixed takes an absolute width and height. CreateAutoSized takes float multipliers
		/// and int adders instead, and DrawSurface_IsAutoSized reports which kind a surface is.
		/// Both take a depth-buffer count and an int flag for an extra colour buffer.
		/// </summary>
		[DispId(7001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int DrawSurface_CreateFixed(int newWidth, int newHeight, int numberOfDepthBuffers, int useExtraColorBuffer);
		
		[DispId(7002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int DrawSurface_CreateAutoSized(float widthMultiplier, float heightMultiplier, int widthAdder, int heightAdder, int numberOfDepthBuffers, int useExtraColorBuffer);
		
		[DispId(7003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void DrawSurface_Delete(int DrawSurface);
		
		[DispId(7004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int DrawSurface_GetWidth(int DrawSurface);
		
		[DispId(7005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int DrawSurface_GetHeight(int DrawSurface);
		
		[DispId(7006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int DrawSurface_IsAutoSized(int DrawSurface);
		
		[DispId(7007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int DrawSurface_GetNumberOfDepthBuffers(int DrawSurface);
		
		[DispId(7008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int DrawSurface_HasExtraColorBuffer(int DrawSurface);
		
		/// <summary>
		/// Reads one pixel at integer coordinates into the slots as four components. No managed
		/// code checks the coordinates against DrawSurface_GetWidth or DrawSurface_GetHeight.
		/// </summary>
		[DispId(7009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void DrawSurface_GetPixelColor_OutV4(int DrawSurface, int X, int Y);
		
		/// <summary>
		/// Takes the output file name from the character buffer and returns an int status.
		/// </summary>
		[DispId(7010), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int DrawSurface_SaveToFile_InSB(int DrawSurface);
		
		[DispId(7011), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void DrawSurface_FillWithColor(int DrawSurface, float Red, float Green, float Blue, float Alpha);
		
		[DispId(7012), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void DrawSurface_SetPixelColor(int DrawSurface, int X, int Y, float Red, float Green, float Blue, float Alpha);
		
		[DispId(7013), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void DrawSurface_ClearDepthBuffer(int DrawSurface);
		
		/// <summary>
		/// Reads a file name from the character buffer and returns a texture handle.
		/// Texture_GetWidth and Texture_GetHeight then report its size.
		/// </summary>
		[DispId(8000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Texture_Load_InSB();
		
		[DispId(8001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Texture_GetWidth(int Texture);
		
		[DispId(8002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Texture_GetHeight(int Texture);
		
		[DispId(8003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Texture_GetFilename_OutSB(int Texture);
		
		[DispId(8004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Texture_Unlock(int Texture);
		
		[DispId(8005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Texture_UseAsDefaultTexture(int Texture);
		
		/// <summary>
		/// Hands a texture to the light system as a whole rather than to one light. Each light's
		/// region in it is set with LightSource_SetTextureAtlasRect.
		/// </summary>
		[DispId(8006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Texture_UseAsLightProjectionAtlas(int Texture);
		
		/// <summary>
		/// Renders a post-effect handle into OutputSurface. The inputs come from earlier
		/// PostEffect_GiveInputSurface and PostEffect_GiveInputVector calls, which take no effect
		/// or surface handle. Those calls can therefore only stage state on this object, and they
		/// have to come before this render.
		/// </summary>
		[DispId(9000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void PostEffect_RenderShader(int OutputSurface, int PostEffect);
		
		/// <summary>
		/// Index picks the input slot. SubresourceType is an int code naming which part of the
		/// surface or texture to use.
		/// </summary>
		[DispId(9001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void PostEffect_GiveInputSurface(int Index, int DrawSurfaceOrTexture, int SubresourceType);
		
		[DispId(9002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void PostEffect_GiveInputVector(int Index, float X, float Y, float Z, float W);
		
		/// <summary>
		/// Writes a report into the character buffer, replacing its contents. MaxCountPerType caps
		/// how many entries per type the report lists.
		/// </summary>
		[DispId(10000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Debug_PrintGeneralData_OutSB(int MaxCountPerType);
		
		/// <summary>
		/// The Debug_GetLast counters take no arguments, so they describe the object's most recent
		/// render pass rather than a given camera.
		/// </summary>
		[DispId(10001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Debug_GetLastNumberOfVisibleLightSources();
		
		[DispId(10002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Debug_GetLastNumberOfCulledLightSources();
		
		[DispId(10003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Debug_GetLastNumberOfVisibleInstances();
		
		[DispId(10004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Debug_GetLastNumberOfCulledInstances();
		
		[DispId(10005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Debug_GetPartAllocatedOfDepthAtlas();
		
		[DispId(10006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Debug_WasDepthAtlasAllocationDenied();
		
		/// <summary>
		/// Message_GetContent_OutSB takes no index, so this count is the only way to know how many
		/// times to call it.
		/// </summary>
		[DispId(11000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Message_GetCount();
		
		[DispId(11001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Message_GetContent_OutSB();
		
		/// <summary>
		/// The Enviroment members set and read state shared by the whole object, with no handle.
		/// The background colour comes back through the slots as four components.
		/// </summary>
		[DispId(12000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Enviroment_GetBackgroundColor_OutV4();
		
		[DispId(12001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Enviroment_SetBackgroundColor(float Red, float Green, float Blue, float Alpha);
		
		[DispId(12002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Enviroment_GetFarClipPlane();
		
		[DispId(12003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Enviroment_SetFarClipPlane(float newValue);
		
		[DispId(12004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Enviroment_GetNearClipPlane();
		
		[DispId(12005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Enviroment_SetNearClipPlane(float newValue);
		
		[DispId(12006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Enviroment_GetMaxFogIntensity();
		
		[DispId(12007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Enviroment_SetMaxFogIntensity(float newValue);
		
		/// <summary>
		/// These two floats are the thresholds named for switching between detail levels.
		/// Enviroment_UpdateAutomaticDetailLevels applies them.
		/// </summary>
		[DispId(12008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Enviroment_GetMediumHighDetailLimit();
		
		[DispId(12009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Enviroment_SetMediumHighDetailLimit(float newValue);
		
		[DispId(12010), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Enviroment_GetLowMediumDetailLimit();
		
		[DispId(12011), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Enviroment_SetLowMediumDetailLimit(float newValue);
		
		/// <summary>
		/// Takes a point as three floats. It changes the detail level of instances whose automatic
		/// flag is set with Instance_SetAutoDetailLevel.
		/// </summary>
		[DispId(12012), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Enviroment_UpdateAutomaticDetailLevels(float X, float Y, float Z);
		
		/// <summary>
		/// Takes an instance handle and marks it as the sky for the object.
		/// </summary>
		[DispId(12013), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Enviroment_UseAsSkyInstance(int Instance);
		
		[DispId(13000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_GetAmbientLight_OutV3();
		
		/// <summary>
		/// Ambient light is a single RGB value for the object and has no handle.
		/// </summary>
		[DispId(13001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_SetAmbientLight(float R, float G, float B);
		
		/// <summary>
		/// Each create call returns a light handle, and the kinds differ only in their argument
		/// lists. Point lights take a position and radius, sun lights a direction, and spotlights a
		/// position, direction, up vector and two slopes. The Atlas variants add a UV rectangle,
		/// and the Shadowcasting variants add near clip, shadow transparency and a resolution
		/// group.
		/// </summary>
		[DispId(13002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int LightSource_Create_Point_Shadowless(float Pos_X, float Pos_Y, float Pos_Z, float Radius, float R, float G, float B);
		
		[DispId(13003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int LightSource_Create_Sun_Shadowless(float Dir_X, float Dir_Y, float Dir_Z, float R, float G, float B);
		
		[DispId(13004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int LightSource_Create_Spotlight_RoundAndSoft_Shadowless(float Pos_X, float Pos_Y, float Pos_Z, float Dir_X, float Dir_Y, float Dir_Z, float Up_X, float Up_Y, float Up_Z, float Radius, float R, float G, float B, float WidthSlope, float HeightSlope);
		
		[DispId(13005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_Delete(int LightSource);
		
		[DispId(13006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_SetRadius(int LightSource, float newValue);
		
		[DispId(13007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float LightSource_GetRadius(int LightSource);
		
		[DispId(13008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_SetNearClip(int LightSource, float newValue);
		
		[DispId(13009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float LightSource_GetNearClip(int LightSource);
		
		[DispId(13010), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_SetWidthSlope(int LightSource, float newValue);
		
		[DispId(13011), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float LightSource_GetWidthSlope(int LightSource);
		
		[DispId(13012), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_SetHeightSlope(int LightSource, float newValue);
		
		[DispId(13013), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float LightSource_GetHeightSlope(int LightSource);
		
		[DispId(13014), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_SetColor(int LightSource, float R, float G, float B);
		
		[DispId(13015), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_GetColor_OutV3(int LightSource);
		
		[DispId(13016), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_SetPos(int LightSource, float X, float Y, float Z);
		
		[DispId(13017), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_GetPos_OutV3(int LightSource);
		
		[DispId(13018), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_SetDirection(int LightSource, float Dir_X, float Dir_Y, float Dir_Z, float Up_X, float Up_Y, float Up_Z);
		
		/// <summary>
		/// Writes a 3×3 axis system into the slots, nine getter calls in total, unlike the 4×4
		/// results elsewhere.
		/// </summary>
		[DispId(13019), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_GetAxisSystem_OutM3(int LightSource);
		
		/// <summary>
		/// The order is MinU, MaxU, MinV, MaxV, not min-corner then max-corner, so swapping the
		/// middle two is an easy mistake. LightSource_GetTextureAtlasRect_OutV4 returns the values
		/// in this same order.
		/// </summary>
		[DispId(13020), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_SetTextureAtlasRect(int LightSource, float MinU, float MaxU, float MinV, float MaxV);
		
		[DispId(13021), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_GetTextureAtlasRect_OutV4(int LightSource);
		
		[DispId(13022), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int LightSource_Create_Spotlight_Atlas_Shadowless(float Pos_X, float Pos_Y, float Pos_Z, float Dir_X, float Dir_Y, float Dir_Z, float Up_X, float Up_Y, float Up_Z, float Radius, float R, float G, float B, float WidthSlope, float HeightSlope, float MinU, float MaxU, float MinV, float MaxV);
		
		/// <summary>
		/// Takes no arguments, so it acts on every light's shadow state at once.
		/// </summary>
		[DispId(13023), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_ClearShadows();
		
		[DispId(13024), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int LightSource_Create_Spotlight_RoundAndSoft_Shadowcasting(float Pos_X, float Pos_Y, float Pos_Z, float Dir_X, float Dir_Y, float Dir_Z, float Up_X, float Up_Y, float Up_Z, float Radius, float R, float G, float B, float WidthSlope, float HeightSlope, float NearClip, float ShadowTransparency, int ResolutionGroup);
		
		[DispId(13025), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int LightSource_Create_Spotlight_Atlas_Shadowcasting(float Pos_X, float Pos_Y, float Pos_Z, float Dir_X, float Dir_Y, float Dir_Z, float Up_X, float Up_Y, float Up_Z, float Radius, float R, float G, float B, float WidthSlope, float HeightSlope, float MinU, float MaxU, float MinV, float MaxV, float NearClip, float ShadowTransparency, int ResolutionGroup);
		
		[DispId(13026), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_SetShadowTransparency(int LightSource, float newValue);
		
		[DispId(13027), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float LightSource_GetShadowTransparency(int LightSource);
		
		[DispId(13028), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_SetResolutionGroup(int LightSource, int newValue);
		
		[DispId(13029), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int LightSource_GetResolutionGroup(int LightSource);
		
		/// <summary>
		/// A single int setting shared by all lights and paired with the getter below. The Debug_
		/// members that report depth-atlas usage and denied allocations refer to the same atlas.
		/// </summary>
		[DispId(13030), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_SetDepthAtlasResolution(int newValue);
		
		[DispId(13031), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int LightSource_GetDepthAtlasResolution();
		
		/// <summary>
		/// Twenty arguments: position, direction, up vector, near and far clip, colour, half
		/// extents, shadow transparency, resolution group, outside intensity and fade size. The
		/// last two can be changed later with their own setters.
		/// </summary>
		[DispId(13032), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int LightSource_Create_Sun_Shadowcasting_SingleLayer(float Pos_X, float Pos_Y, float Pos_Z, float Dir_X, float Dir_Y, float Dir_Z, float Up_X, float Up_Y, float Up_Z, float NearClip, float FarClip, float Red, float Green, float Blue, float HalfWidth, float HalfHeight, float ShadowTransparency, int ResolutionGroup, float OutsideIntensity, float FadeSize);
		
		[DispId(13033), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_SetOutsideIntensity(int LightSource, float newValue);
		
		[DispId(13034), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float LightSource_GetOutsideIntensity(int LightSource);
		
		[DispId(13035), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_SetFadeSize(int LightSource, float newValue);
		
		[DispId(13036), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float LightSource_GetFadeSize(int LightSource);
		
		/// <summary>
		/// Enabled is an int flag, read back with LightSource_GetEnabled.
		/// </summary>
		[DispId(13037), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void LightSource_SetEnabled(int LightSource, int Enabled);
		
		[DispId(13038), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int LightSource_GetEnabled(int LightSource);
		
		/// <summary>
		/// Creates a CPU-side surface of the given size already filled with the given colour, and
		/// returns its handle.
		/// </summary>
		[DispId(14000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int CPUSurface_CreateFixed(int newWidth, int newHeight, float Red, float Green, float Blue, float Alpha);
		
		[DispId(14001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void CPUSurface_Delete(int CPUSurface);
		
		[DispId(14002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int CPUSurface_GetWidth(int CPUSurface);
		
		[DispId(14003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int CPUSurface_GetHeight(int CPUSurface);
		
		/// <summary>
		/// Two readers for one pixel. Only the Border variant takes a fallback colour, so it is the
		/// one to use when coordinates may fall outside the surface. Both put four components into
		/// the slots.
		/// </summary>
		[DispId(14004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void CPUSurface_GetPixelColor_Clamped_OutV4(int CPUSurface, int X, int Y);
		
		[DispId(14005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void CPUSurface_GetPixelColor_Border_OutV4(int CPUSurface, int X, int Y, float DefaultRed, float DefaultGreen, float DefaultBlue, float DefaultAlpha);
		
		/// <summary>
		/// Two writers for one pixel, Ignore and Warning. Their arguments are identical; they
		/// differ only in how the native side reacts to a bad call.
		/// </summary>
		[DispId(14006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void CPUSurface_SetPixelColor_Ignore(int CPUSurface, int X, int Y, float Red, float Green, float Blue, float Alpha);
		
		[DispId(14007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void CPUSurface_FillWithColor(int CPUSurface, float Red, float Green, float Blue, float Alpha);
		
		/// <summary>
		/// The draw surface comes first and the CPU surface second. Source and destination corners
		/// are given separately, and one Width and Height apply to both. For example, (s, c, 0, 0,
		/// 10, 10, 4, 4) copies the 4×4 block at the surface's top-left corner to (10,10) in the
		/// CPU surface.
		/// </summary>
		[DispId(14008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void CPUSurface_CopyRectFromDrawSurface(int Input_DrawSurface, int Output_CPUSurface, int SourceLeft, int SourceTop, int DestLeft, int DestTop, int Width, int Height);
		
		[DispId(14009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void CPUSurface_SetPixelColor_Warning(int CPUSurface, int X, int Y, float Red, float Green, float Blue, float Alpha);
		
		/// <summary>
		/// Reads a file name from the character buffer. NumberOfCopies sets how many copies exist,
		/// and the Index arguments of the play, stop, speed and volume calls pick among them. The
		/// two int flags choose 3D and editable loading.
		/// </summary>
		[DispId(15000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Sound_Buffer_LoadFromFile_InSB(int NumberOfCopies, int LoadAs3DSound, int LoadAsEditable);
		
		[DispId(15001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Sound_Buffer_Editable_SaveToFile_InSB(int SoundBuffer);
		
		[DispId(15002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Sound_Buffer_Delete(int SoundBuffer);
		
		/// <summary>
		/// FromBeginning and Looping are int flags. Index picks the copy, and
		/// Sound_Buffer_GetLastPlayedIndex reports which copy was played last.
		/// </summary>
		[DispId(15003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Sound_Buffer_Play(int SoundBuffer, int Index, int FromBeginning, int Looping);
		
		[DispId(15004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Sound_Buffer_Stop(int SoundBuffer, int Index);
		
		[DispId(15005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Sound_Buffer_SetSpeed(int SoundBuffer, int Index, float Speed);
		
		[DispId(15006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Sound_Buffer_SetVolume(int SoundBuffer, int Index, float Volume);
		
		[DispId(15007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Sound_Buffer_3D_SetPosition(int SoundBuffer, int Index, float X, float Y, float Z);
		
		[DispId(15008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Sound_Buffer_GetNumberOfCopies(int SoundBuffer);
		
		[DispId(15009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Sound_Buffer_Is3DSound(int SoundBuffer);
		
		[DispId(15010), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Sound_Buffer_IsEditable(int SoundBuffer);
		
		[DispId(15011), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Sound_Buffer_GetLastPlayedIndex(int SoundBuffer);
		
		/// <summary>
		/// Nine floats: position, front vector and up vector. The listener is shared by the whole
		/// object and has no handle.
		/// </summary>
		[DispId(15012), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Sound_PlaceGlobalListener(float Pos_X, float Pos_Y, float Pos_Z, float Front_X, float Front_Y, float Front_Z, float Up_X, float Up_Y, float Up_Z);
		
		[DispId(15013), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Sound_Buffer_IsPlaying(int SoundBuffer, int Index);
		
		[DispId(15014), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Sound_Buffer_GetSpeed(int SoundBuffer, int Index);
		
		[DispId(15015), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Sound_Buffer_GetVolume(int SoundBuffer, int Index);
		
		[DispId(15016), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Sound_Buffer_3D_GetPosition_OutV3(int SoundBuffer, int Index);
		
		/// <summary>
		/// The scale between world units and metres that the 3D sound calls use. For example, 0.01
		/// means one unit is a centimetre.
		/// </summary>
		[DispId(15017), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Sound_SetMetersPerDistanceUnit(float Meters);
		
		[DispId(15018), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Sound_GetMetersPerDistanceUnit();
		
		[DispId(15019), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Sound_Buffer_GetNumberOfChannels(int SoundBuffer);
		
		[DispId(15020), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Sound_Buffer_GetNumberOfSamplesPerChannel(int SoundBuffer);
		
		[DispId(15021), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Sound_Buffer_GetSamplesPerSecond(int SoundBuffer);
		
		/// <summary>
		/// Buffer length follows from the arguments: 44100 samples per second, 2 channels and 88200
		/// samples per channel give 2 seconds of sound and 176400 samples in all.
		/// </summary>
		[DispId(15022), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Sound_Buffer_CreateEmpty(int NumberOfCopies, int CreateAs3DSound, int SamplesPerSecond, int NumberOfChannels, int NumberOfSamplesPerChannel);
		
		/// <summary>
		/// On an editable buffer, sample edits are separate calls from this one, which takes only
		/// the buffer and returns an int.
		/// </summary>
		[DispId(15023), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Sound_Buffer_Editable_Update(int SoundBuffer);
		
		/// <summary>
		/// Time is an integer sample position within a channel, not seconds. At 44100 samples per
		/// second, Time 44100 is one second in.
		/// </summary>
		[DispId(15024), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Sound_Buffer_Editable_SetSample(int SoundBuffer, int Time, int Channel, float newValue);
		
		[DispId(15025), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Sound_Buffer_Editable_GetSample(int SoundBuffer, int Time, int Channel);
		
		/// <summary>
		/// The cursor position comes as two separate int calls, one per axis, and is set with one
		/// call taking both.
		/// </summary>
		[DispId(16000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Windows_GetCursorPos_X();
		
		[DispId(16001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Windows_GetCursorPos_Y();
		
		[DispId(16002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Windows_SetCursorPos(int X, int Y);

		/// <summary>
		/// A bone frame is its own handle holding per-bone data. It starts either empty or from a
		/// model's default pose, and Instance_AssignBoneFrame attaches it to an instance.
		/// </summary>
		[DispId(17000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int BoneFrame_CreateEmpty();

		[DispId(17001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int BoneFrame_CreateFromDefaultPose(int Model);

		[DispId(17002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void BoneFrame_Delete(int BoneFrame);

		/// <summary>
		/// Each bone in a frame carries a position, Y and Z axes and three floats of user data.
		/// Each is set by value and read back through the slots.
		/// </summary>
		[DispId(17003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void BoneFrame_GetPosition_OutV3(int BoneFrame, int BoneIndex);

		[DispId(17004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void BoneFrame_SetPosition(int BoneFrame, int BoneIndex, float X, float Y, float Z);
		
		[DispId(17005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void BoneFrame_GetYAxis_OutV3(int BoneFrame, int BoneIndex);

		[DispId(17006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void BoneFrame_SetYAxis(int BoneFrame, int BoneIndex, float X, float Y, float Z);

		[DispId(17007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void BoneFrame_GetZAxis_OutV3(int BoneFrame, int BoneIndex);

		[DispId(17008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void BoneFrame_SetZAxis(int BoneFrame, int BoneIndex, float X, float Y, float Z);
		
		[DispId(17009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void BoneFrame_GetUserData_OutV3(int BoneFrame, int BoneIndex);

		[DispId(17010), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void BoneFrame_SetUserData(int BoneFrame, int BoneIndex, float X, float Y, float Z);

		/// <summary>
		/// Draws a quad on OutputSurface with a draw shader. The quad is given by a 2D centre and
		/// two 2D axis vectors, such as centre (0,0) with axes (1,0) and (0,1). FilterType is an
		/// int code. The Draw_GiveInput calls that follow take no shader or surface, so they stage
		/// state for this call and must come before it.
		/// </summary>
		[DispId(18000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Draw_RenderQuad(int OutputSurface, int DrawShader, float Center_X, float Center_Y, float XAxis_X, float XAxis_Y, float YAxis_X, float YAxis_Y, int FilterType);
		
		[DispId(18001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Draw_GiveInputSurface(int Index, int DrawSurfaceOrTexture);
		
		[DispId(18002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Draw_GiveInputVector(int Index, float X, float Y, float Z, float W);
		
		[DispId(18003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Draw_GiveInputColor(float R, float G, float B, float A);
		
		/// <summary>
		/// Both UV rectangles use the order MinU, MaxU, MinV, MaxV, the same order as
		/// LightSource_SetTextureAtlasRect.
		/// </summary>
		[DispId(18004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Draw_GiveInputSourceRectangleUV1(float MinU, float MaxU, float MinV, float MaxV);
		
		[DispId(18005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Draw_GiveInputSourceRectangleUV2(float MinU, float MaxU, float MinV, float MaxV);
		
		/// <summary>
		/// Advances the simulation by TimeStep, for example 1/60, about 0.0167, for one call per
		/// frame at 60 frames per second. The contact queries below refer to the last step taken.
		/// </summary>
		[DispId(19000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Physics_Step(float TimeStep);
		
		[DispId(19001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Physics_SetGravity(float X, float Y, float Z);
		
		[DispId(19002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Physics_GetGravity_OutV3();
		
		[DispId(19003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Physics_SetDebugDrawRadius(float newValue);
		
		[DispId(19004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float Physics_GetDebugDrawRadius();
		
		/// <summary>
		/// Takes no arguments, so it moves the instances linked through Instance_FollowRigidBody.
		/// The Interpolated variant also takes a TimeOffset.
		/// </summary>
		[DispId(19005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Physics_LetInstancesFollowRigidBodies();
		
		[DispId(19006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Physics_LetInstancesFollowRigidBodies_Interpolated(float TimeOffset);
		
		/// <summary>
		/// Fills the contact buffer with contacts from the last Physics_Step and returns an int.
		/// The int flag decides whether sleeping bodies are included. Read the entries with the
		/// ReadFromContactBuffer_ calls before any other _OutCB call refills the buffer.
		/// </summary>
		[DispId(19007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Physics_GetAllContactsFromLastStep_OutCB(int IncludeContactsFromSleepingBodies);
		
		[DispId(19008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Physics_GetAllPairSumContactsFromLastStep_OutCB(int IncludeContactsFromSleepingBodies);

		/// <summary>
		/// Constraint_Delete releases a constraint handle. The _1 creators attach a constraint to a
		/// single body, and the _2 creators join two bodies with a point or pivot and axis for
		/// each. Constraint_GetRigidBodyA and Constraint_GetRigidBodyB return the bodies involved.
		/// </summary>
		[DispId(20000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Constraint_Delete(int Constraint);
		
		[DispId(20001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Constraint_Create_PointToPoint_1(int RigidBody, float Point_X, float Point_Y, float Point_Z);
		
		[DispId(20002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Constraint_Create_PointToPoint_2(int RigidBodyA, int RigidBodyB, float PointA_X, float PointA_Y, float PointA_Z, float PointB_X, float PointB_Y, float PointB_Z);
		
		[DispId(20003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Constraint_Create_Hinge_1(int RigidBody, float Pivot_X, float Pivot_Y, float Pivot_Z, float Axis_X, float Axis_Y, float Axis_Z);
		
		[DispId(20004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Constraint_Create_Hinge_2(int RigidBodyA, int RigidBodyB, float PivotA_X, float PivotA_Y, float PivotA_Z, float PivotB_X, float PivotB_Y, float PivotB_Z, float AxisA_X, float AxisA_Y, float AxisA_Z, float AxisB_X, float AxisB_Y, float AxisB_Z);
		
		[DispId(20005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Constraint_SetEnabled(int Constraint, int Enabled);
		
		[DispId(20006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Constraint_IsEnabled(int Constraint);
		
		[DispId(20007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Constraint_Hinge_Motor_Enable(int Constraint, int Enabled);
		
		[DispId(20008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Constraint_Hinge_Motor_IsEnabled(int Constraint);
		
		/// <summary>
		/// Sets the motor's enabled flag, target velocity and maximum impulse in one call.
		/// Constraint_Hinge_Motor_Enable changes only the flag.
		/// </summary>
		[DispId(20009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void Constraint_Hinge_Motor_Control(int Constraint, int Enabled, float TargetVelocity, float MaxImpulse);
		
		[DispId(20010), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Constraint_GetRigidBodyA(int Constraint);
		
		[DispId(20011), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int Constraint_GetRigidBodyB(int Constraint);

		/// <summary>
		/// RigidBody_Delete releases a body handle. The create calls take a collision shape handle,
		/// a position and two axis vectors. Only the Dynamic creator takes a Mass, while the Static
		/// and Kinematic creators don't.
		/// </summary>
		[DispId(21000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_Delete(int RigidBody);
		
		[DispId(21001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int RigidBody_Create_Static(int CollisionShape, float Pos_X, float Pos_Y, float Pos_Z, float XAxis_X, float XAxis_Y, float XAxis_Z, float YAxis_X, float YAxis_Y, float YAxis_Z);
		
		[DispId(21002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int RigidBody_Create_Dynamic(int CollisionShape, float Mass, float Pos_X, float Pos_Y, float Pos_Z, float XAxis_X, float XAxis_Y, float XAxis_Z, float YAxis_X, float YAxis_Y, float YAxis_Z);
		
		/// <summary>
		/// Writes the body's 4×4 transform into the slots.
		/// RigidBody_GetTransformation_Interpolated_OutM4 does the same with a TimeOffset.
		/// </summary>
		[DispId(21003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_GetTransformation_OutM4(int RigidBody);
		
		/// <summary>
		/// Takes the same position and two axes as the create calls, so a body can be moved without
		/// being recreated.
		/// </summary>
		[DispId(21004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_SetTransformation(int RigidBody, float Pos_X, float Pos_Y, float Pos_Z, float XAxis_X, float XAxis_Y, float XAxis_Z, float YAxis_X, float YAxis_Y, float YAxis_Z);
		
		[DispId(21005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_SetLinearSleepingThreshold(int RigidBody, float LinearTreshold);
		
		[DispId(21006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_SetAngularSleepingThreshold(int RigidBody, float AngularTreshold);

		[DispId(21007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float RigidBody_GetLinearSleepingThreshold(int RigidBody);

		[DispId(21008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float RigidBody_GetAngularSleepingThreshold(int RigidBody);

		/// <summary>
		/// The activation state is an int code; RigidBody_SetActivationState writes the same code.
		/// </summary>
		[DispId(21009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int RigidBody_GetActivationState(int RigidBody);
		
		[DispId(21010), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_GetBoundingBoxMinimum_OutV3(int RigidBody);
		
		[DispId(21011), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_GetBoundingBoxMaximum_OutV3(int RigidBody);
		
		/// <summary>
		/// The Dynamic_ApplyForce calls take arguments named Acc and the ApplyImpulse calls take
		/// Vel. The Point variants add a position for where the push acts.
		/// </summary>
		[DispId(21012), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_Dynamic_ApplyForce_Linear(int RigidBody, float Acc_X, float Acc_Y, float Acc_Z);
		
		[DispId(21013), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_Dynamic_ApplyForce_Angular(int RigidBody, float Acc_X, float Acc_Y, float Acc_Z);
		
		[DispId(21014), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_Dynamic_ApplyForce_Point(int RigidBody, float Acc_X, float Acc_Y, float Acc_Z, float Pos_X, float Pos_Y, float Pos_Z);
		
		[DispId(21015), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_Dynamic_ApplyImpulse_Linear(int RigidBody, float Vel_X, float Vel_Y, float Vel_Z);
		
		[DispId(21016), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_Dynamic_ApplyImpulse_Angular(int RigidBody, float Vel_X, float Vel_Y, float Vel_Z);
		
		[DispId(21017), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_Dynamic_ApplyImpulse_Point(int RigidBody, float Vel_X, float Vel_Y, float Vel_Z, float Pos_X, float Pos_Y, float Pos_Z);
		
		[DispId(21018), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_SetLinearDamping(int RigidBody, float LinearDamping);
		
		[DispId(21019), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_SetAngularDamping(int RigidBody, float AngularDamping);
		
		[DispId(21020), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float RigidBody_GetLinearDamping(int RigidBody);
		
		[DispId(21021), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float RigidBody_GetAngularDamping(int RigidBody);
		
		[DispId(21022), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_GetLinearVelocity_OutV3(int RigidBody);
		
		[DispId(21023), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_GetAngularVelocity_OutV3(int RigidBody);
		
		[DispId(21024), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_SetLinearVelocity(int RigidBody, float Vel_X, float Vel_Y, float Vel_Z);
		
		[DispId(21025), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_SetAngularVelocity(int RigidBody, float Vel_X, float Vel_Y, float Vel_Z);
		
		[DispId(21026), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int RigidBody_Create_Kinematic(int CollisionShape, float Pos_X, float Pos_Y, float Pos_Z, float XAxis_X, float XAxis_Y, float XAxis_Z, float YAxis_X, float YAxis_Y, float YAxis_Z);
		
		[DispId(21027), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_SetActivationState(int RigidBody, int ActivationState);
		
		[DispId(21028), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_SetFriction(int RigidBody, float Friction);
		
		[DispId(21029), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float RigidBody_GetFriction(int RigidBody);
		
		[DispId(21030), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_SetAnisotropicFriction(int RigidBody, float Friction_X, float Friction_Y, float Friction_Z);
		
		[DispId(21031), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_GetAnisotropicFriction_OutV3(int RigidBody);
		
		[DispId(21032), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_SetContinuousCollisionDetectionMotionTreshold(int RigidBody, float Treshold);
		
		[DispId(21033), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float RigidBody_GetContinuousCollisionDetectionMotionTreshold(int RigidBody);
		
		[DispId(21034), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_Dynamic_SetLinearMass(int RigidBody, float LinearMass);
		
		[DispId(21035), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float RigidBody_GetLinearMass(int RigidBody);
		
		[DispId(21036), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_Dynamic_SetLocalInertia(int RigidBody, float LocalInertia_X, float LocalInertia_Y, float LocalInertia_Z);
		
		[DispId(21037), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_GetLocalInertia_OutV3(int RigidBody);
		
		/// <summary>
		/// TimeOffset matches the value given to Instance_PlaceAtRigidBody_Interpolated and
		/// Physics_LetInstancesFollowRigidBodies_Interpolated.
		/// </summary>
		[DispId(21038), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_GetTransformation_Interpolated_OutM4(int RigidBody, float TimeOffset);
		
		/// <summary>
		/// Both collision-point queries fill the contact buffer and return an int. One takes a
		/// single body and the other a pair of bodies.
		/// </summary>
		[DispId(21039), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int RigidBody_GetCollisionPointsFromBody_OutCB(int RigidBody);
		
		[DispId(21040), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int RigidBody_GetCollisionPointsBetweenBodies_OutCB(int RigidBodyA, int RigidBodyB);
		
		[DispId(21041), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_GetVelocityAtPoint_OutV3(int RigidBody, float WorldSpacePoint_X, float WorldSpacePoint_Y, float WorldSpacePoint_Z);
		
		[DispId(21042), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int RigidBody_GetCollisionShape(int RigidBody);
		
		[DispId(21043), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_SetPosition(int RigidBody, float X, float Y, float Z);
		
		[DispId(21044), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_GetPosition_OutV3(int RigidBody);

		/// <summary>
		/// Index picks one of several int slots on the body, with RigidBody_GetUserData reading the
		/// same slot.
		/// </summary>
		[DispId(21045), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_SetUserData(int RigidBody, int Index, int newValue);
		
		[DispId(21046), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int RigidBody_GetUserData(int RigidBody, int Index);
		
		[DispId(21047), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void RigidBody_SetRestitution(int RigidBody, float Restitution);
		
		[DispId(21048), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float RigidBody_GetRestitution(int RigidBody);
		
		/// <summary>
		/// Tests a segment from Start to End against one body and returns an int. The _Out2V3
		/// suffix means two three-component results go into the slots.
		/// </summary>
		[DispId(21049), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int RigidBody_GetFirstIntersection_Out2V3(float Start_X, float Start_Y, float Start_Z, float End_X, float End_Y, float End_Z, int RigidBody);

		/// <summary>
		/// CollisionShape_Delete releases a shape handle, and the create calls return one. The same
		/// shape handle can be passed to several RigidBody_Create_ calls.
		/// </summary>
		[DispId(22000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void CollisionShape_Delete(int CollisionShape);
		
		[DispId(22001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int CollisionShape_Create_Box(float HalfWidth, float HalfHeight, float HalfDepth);

		[DispId(22002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int CollisionShape_Create_Sphere(float Radius);
		
		[DispId(22003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int CollisionShape_Create_StaticPlane(float NX, float NY, float NZ, float D);
		
		[DispId(22004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int CollisionShape_Create_Cylinder(float HalfWidth, float HalfHeight, float HalfDepth);
		
		[DispId(22005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int CollisionShape_Create_Capsule(float Radius, float HalfHeight);
		
		[DispId(22006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int CollisionShape_Create_Cone(float Radius, float HalfHeight);
		
		/// <summary>
		/// Builds a height field from a CPU surface. UpDimension picks the axis, ChannelIndex the
		/// colour channel the heights come from, and HalfBoundHeight the vertical extent. The last
		/// two ints are flags for how quads are split.
		/// </summary>
		[DispId(22007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int CollisionShape_Create_HeightField_UsingCPUSurface(int CPUSurface, int UpDimension, int ChannelIndex, float HalfBoundHeight, int FlipQuadEdges, int DiamondPattern);
		
		[DispId(22008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void CollisionShape_SetLocalScaling(int CollisionShape, float X, float Y, float Z);
		
		[DispId(22009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void CollisionShape_GetLocalScaling_OutV3(int CollisionShape);
		
		/// <summary>
		/// Starts an empty compound. Children are added one at a time with a local position and two
		/// axes, and CollisionShape_GetNumberOfChildren reports how many it has.
		/// </summary>
		[DispId(22010), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int CollisionShape_Create_Compound();
		
		[DispId(22011), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void CollisionShape_Compound_AddChild(int CompoundShape, int ChildShape, float Pos_X, float Pos_Y, float Pos_Z, float XAxis_X, float XAxis_Y, float XAxis_Z, float YAxis_X, float YAxis_Y, float YAxis_Z);
		
		/// <summary>
		/// Creates an empty hull to fill point by point with CollisionShape_ConvexHull_AddPoint.
		/// CollisionShape_Create_ConvexHull_FromModel builds one from a model's detail level,
		/// optionally using only selected vertices.
		/// </summary>
		[DispId(22012), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int CollisionShape_Create_ConvexHull();
		
		[DispId(22013), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int CollisionShape_Create_ConvexHull_FromModel(int Model, int DetailLevel, int Quality, float WeldingTreshold, int UseVertexSelection);
		
		[DispId(22014), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void CollisionShape_ConvexHull_AddPoint(int ConvexHullShape, float X, float Y, float Z);
		
		[DispId(22015), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int CollisionShape_ConvexHull_GetNumberOfPoints(int ConvexHullShape);
		
		[DispId(22016), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void CollisionShape_ConvexHull_GetPoint_OutV3(int ConvexHullShape, int Index);

		/// <summary>
		/// Works on an existing hull with a quality code and a welding threshold, the same pair the
		/// FromModel creator takes.
		/// </summary>
		[DispId(22018), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void CollisionShape_ConvexHull_Optimize(int ConvexHullShape, int Quality, float WeldingTreshold);
		
		/// <summary>
		/// Returns a new hull handle, which must be deleted separately from the old one.
		/// </summary>
		[DispId(22019), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int CollisionShape_ConvexHull_MakeCopy(int OldConvexHullShape);
		
		/// <summary>
		/// Returns a per-mass value, so it scales with the body's mass. For example, multiplied by
		/// a mass of 2 it gives a vector that could be passed to RigidBody_Dynamic_SetLocalInertia.
		/// </summary>
		[DispId(22020), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern void CollisionShape_GetLocalInertiaPerMass_OutV3(int CollisionShape);

		/// <summary>
		/// These size getters return one float each, matching the arguments used to create the
		/// shape.
		/// </summary>
		[DispId(22022), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float CollisionShape_GetRadius(int CollisionShape);

		[DispId(22024), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float CollisionShape_GetHalfWidth(int CollisionShape);

		[DispId(22026), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float CollisionShape_GetHalfHeight(int CollisionShape);

		[DispId(22028), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern float CollisionShape_GetHalfDepth(int CollisionShape);

		[DispId(22029), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int CollisionShape_GetNumberOfChildren(int CollisionShape);
		
		/// <summary>
		/// Returns an int for the child at Index and writes that child's 4×4 placement into the
		/// slots, both in one call.
		/// </summary>
		[DispId(22030), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig()]
		public virtual extern int CollisionShape_Compound_GetChild_OutM4(int CompoundShape, int Index);

	}
}
