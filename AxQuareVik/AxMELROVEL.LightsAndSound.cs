/*
 * Wraps sound-buffer, listener, cursor, bone-frame, light-source, CPU-surface and environment
 * functions of a hosted ActiveX control as public virtual .NET methods. Each method tests ocx
 * before touching the control. When ocx is null, it throws InvalidActiveXStateException named
 * after itself with the MethodInvoke kind. Otherwise it forwards its arguments in declared order
 * and returns the control's result unchanged. No data is held here besides ocx, so any int that a
 * create or load method returns is kept only by the caller.
 */
namespace AxQuareVik
{
    public partial class AxMELROVEL : System.Windows.Forms.AxHost
    {
        /// <summary>
        /// Unlike the per-copy getters that follow, this takes only the buffer and no index
        /// argument.
        /// </summary>
        public virtual int Sound_Buffer_GetLastPlayedIndex(int soundBuffer)
        {
            // Testing ocx first means the failure names this method instead of surfacing as a null
            // dereference on the interface call below.
            if ((this.ocx == null))
            {
                // The types are written fully qualified here. This resolves to the same exception
                // type that the AxHost alias refers to elsewhere in the class.
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_GetLastPlayedIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Sound_Buffer_GetLastPlayedIndex(soundBuffer);
        }
        
        /// <summary>
        /// Nine floats go across as three vectors in the order position, front, up. Every argument
        /// is a float, so swapping front and up still compiles, and argument order is the main
        /// thing to get right when editing calls. Nothing here normalises the vectors or checks
        /// that they are perpendicular. For example, front (0, 0, 1) with up (0, 0, 1) is forwarded
        /// as is.
        /// </summary>
        public virtual void Sound_PlaceGlobalListener(float pos_X, float pos_Y, float pos_Z, float front_X, float front_Y, float front_Z, float up_X, float up_Y, float up_Z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_PlaceGlobalListener", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Sound_PlaceGlobalListener(pos_X, pos_Y, pos_Z, front_X, front_Y, front_Z, up_X, up_Y, up_Z);
        }
        
        /// <summary>
        /// Addressed by (soundBuffer, index). The int result is not converted to bool.
        /// </summary>
        public virtual int Sound_Buffer_IsPlaying(int soundBuffer, int index)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_IsPlaying", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Sound_Buffer_IsPlaying(soundBuffer, index);
        }
        
        /// <summary>
        /// Only a getter for speed exists in this class, and Sound_Buffer_Play takes no speed
        /// argument.
        /// </summary>
        public virtual float Sound_Buffer_GetSpeed(int soundBuffer, int index)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_GetSpeed", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Sound_Buffer_GetSpeed(soundBuffer, index);
        }
        
        /// <summary>
        /// Volume, like speed, is readable here but has no setter in this class.
        /// </summary>
        public virtual float Sound_Buffer_GetVolume(int soundBuffer, int index)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_GetVolume", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Sound_Buffer_GetVolume(soundBuffer, index);
        }
        
        /// <summary>
        /// Void despite the _OutV3 name. The call runs on the control, and no vector is returned to
        /// the .NET caller.
        /// </summary>
        public virtual void Sound_Buffer_3D_GetPosition_OutV3(int soundBuffer, int index)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_3D_GetPosition_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Sound_Buffer_3D_GetPosition_OutV3(soundBuffer, index);
        }
        
        /// <summary>
        /// The float is forwarded unchecked, so 0 or a negative value reaches the control. The
        /// getter below asks the control again rather than returning a cached copy.
        /// </summary>
        public virtual void Sound_SetMetersPerDistanceUnit(float meters)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_SetMetersPerDistanceUnit", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Sound_SetMetersPerDistanceUnit(meters);
        }
        
        public virtual float Sound_GetMetersPerDistanceUnit()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_GetMetersPerDistanceUnit", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Sound_GetMetersPerDistanceUnit();
        }
        
        /// <summary>
        /// This and the next two getters each return one int from a separate control call. The
        /// wrapper derives nothing from them and does no arithmetic between them.
        /// </summary>
        public virtual int Sound_Buffer_GetNumberOfChannels(int soundBuffer)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_GetNumberOfChannels", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Sound_Buffer_GetNumberOfChannels(soundBuffer);
        }
        
        public virtual int Sound_Buffer_GetNumberOfSamplesPerChannel(int soundBuffer)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_GetNumberOfSamplesPerChannel", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Sound_Buffer_GetNumberOfSamplesPerChannel(soundBuffer);
        }
        
        public virtual int Sound_Buffer_GetSamplesPerSecond(int soundBuffer)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_GetSamplesPerSecond", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Sound_Buffer_GetSamplesPerSecond(soundBuffer);
        }
        
        /// <summary>
        /// All five parameters are ints, so the compiler cannot catch transposed arguments. For
        /// example, passing 44100 as numberOfChannels and 2 as samplesPerSecond compiles and is
        /// forwarded in that wrong order.
        /// </summary>
        public virtual int Sound_Buffer_CreateEmpty(int numberOfCopies, int createAs3DSound, int samplesPerSecond, int numberOfChannels, int numberOfSamplesPerChannel)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_CreateEmpty", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Sound_Buffer_CreateEmpty(numberOfCopies, createAs3DSound, samplesPerSecond, numberOfChannels, numberOfSamplesPerChannel);
        }
        
        /// <summary>
        /// Returns the control's int unchanged. This class gives that value no meaning and performs
        /// no action based on it.
        /// </summary>
        public virtual int Sound_Buffer_Editable_Update(int soundBuffer)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_Editable_Update", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Sound_Buffer_Editable_Update(soundBuffer);
        }
        
        /// <summary>
        /// time and channel are ints, and newValue is a float forwarded without clamping, so 1.5
        /// arrives at the control as 1.5.
        /// </summary>
        public virtual void Sound_Buffer_Editable_SetSample(int soundBuffer, int time, int channel, float newValue)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_Editable_SetSample", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Sound_Buffer_Editable_SetSample(soundBuffer, time, channel, newValue);
        }
        
        /// <summary>
        /// Takes the same (soundBuffer, time, channel) triple as the setter above, minus the value.
        /// </summary>
        public virtual float Sound_Buffer_Editable_GetSample(int soundBuffer, int time, int channel)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_Editable_GetSample", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Sound_Buffer_Editable_GetSample(soundBuffer, time, channel);
        }
        
        /// <summary>
        /// X and Y come from two separate control calls. If the cursor moves between them, a caller
        /// combining the two results can pair coordinates taken at different moments.
        /// </summary>
        public virtual int Windows_GetCursorPos_X()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Windows_GetCursorPos_X", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Windows_GetCursorPos_X();
        }
        
        public virtual int Windows_GetCursorPos_Y()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Windows_GetCursorPos_Y", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Windows_GetCursorPos_Y();
        }
        
        /// <summary>
        /// Both coordinates are sent in one call, so unlike reading, setting the position cannot be
        /// split.
        /// </summary>
        public virtual void Windows_SetCursorPos(int x, int y)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Windows_SetCursorPos", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Windows_SetCursorPos(x, y);
        }
        
        /// <summary>
        /// Takes no arguments and returns the control's int. The caller must keep it to use the
        /// frame later or to delete it.
        /// </summary>
        public virtual int BoneFrame_CreateEmpty()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BoneFrame_CreateEmpty", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.BoneFrame_CreateEmpty();
        }
        
        /// <summary>
        /// Differs from BoneFrame_CreateEmpty only in passing a model int to a different control
        /// method.
        /// </summary>
        public virtual int BoneFrame_CreateFromDefaultPose(int model)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BoneFrame_CreateFromDefaultPose", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.BoneFrame_CreateFromDefaultPose(model);
        }
        
        /// <summary>
        /// Nothing on the .NET side is released or cleared, since the wrapper holds no reference to
        /// bone frames.
        /// </summary>
        public virtual void BoneFrame_Delete(int boneFrame)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BoneFrame_Delete", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.BoneFrame_Delete(boneFrame);
        }
        
        /// <summary>
        /// Addressed by (boneFrame, boneIndex). It returns nothing to the caller, like the other
        /// _OutV3 wrappers.
        /// </summary>
        public virtual void BoneFrame_GetPosition_OutV3(int boneFrame, int boneIndex)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BoneFrame_GetPosition_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.BoneFrame_GetPosition_OutV3(boneFrame, boneIndex);
        }
        
        /// <summary>
        /// newValue is forwarded unclamped. The getter below reads it back from the control with no
        /// cached copy in between.
        /// </summary>
        public virtual void LightSource_SetShadowTransparency(int lightSource, float newValue)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_SetShadowTransparency", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LightSource_SetShadowTransparency(lightSource, newValue);
        }
        
        public virtual float LightSource_GetShadowTransparency(int lightSource)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_GetShadowTransparency", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LightSource_GetShadowTransparency(lightSource);
        }
        
        /// <summary>
        /// The group is an int, and the same value can also be given as the resolutionGroup
        /// argument of LightSource_Create_Sun_Shadowcasting_SingleLayer.
        /// </summary>
        public virtual void LightSource_SetResolutionGroup(int lightSource, int newValue)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_SetResolutionGroup", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LightSource_SetResolutionGroup(lightSource, newValue);
        }
        
        public virtual int LightSource_GetResolutionGroup(int lightSource)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_GetResolutionGroup", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LightSource_GetResolutionGroup(lightSource);
        }
        
        /// <summary>
        /// Takes no light-source argument, unlike the per-light setters around it, so one call
        /// applies to the whole control rather than to a single light.
        /// </summary>
        public virtual void LightSource_SetDepthAtlasResolution(int newValue)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_SetDepthAtlasResolution", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LightSource_SetDepthAtlasResolution(newValue);
        }
        
        public virtual int LightSource_GetDepthAtlasResolution()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_GetDepthAtlasResolution", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LightSource_GetDepthAtlasResolution();
        }
        
        /// <summary>
        /// Twenty arguments are forwarded in order: position, direction, up, nearClip, farClip,
        /// red, green, blue, halfWidth, halfHeight, shadowTransparency, resolutionGroup,
        /// outsideIntensity, fadeSize. Nineteen are floats and only resolutionGroup is an int, so
        /// an argument shifted by one place among the floats still compiles. Count positions when
        /// editing calls. Several of these values have individual setters in this class for later
        /// changes, but farClip does not.
        /// </summary>
        public virtual int LightSource_Create_Sun_Shadowcasting_SingleLayer(float pos_X, float pos_Y, float pos_Z, float dir_X, float dir_Y, float dir_Z, float up_X, float up_Y, float up_Z, float nearClip, float farClip, float red, float green, float blue, float halfWidth, float halfHeight, float shadowTransparency, int resolutionGroup, float outsideIntensity, float fadeSize)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_Create_Sun_Shadowcasting_SingleLayer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LightSource_Create_Sun_Shadowcasting_SingleLayer(pos_X, pos_Y, pos_Z, dir_X, dir_Y, dir_Z, up_X, up_Y, up_Z, nearClip, farClip, red, green, blue, halfWidth, halfHeight, shadowTransparency, resolutionGroup, outsideIntensity, fadeSize);
        }
        
        /// <summary>
        /// The intensity goes to the control unclamped, and the getter below reads it back by a
        /// separate call.
        /// </summary>
        public virtual void LightSource_SetOutsideIntensity(int lightSource, float newValue)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_SetOutsideIntensity", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LightSource_SetOutsideIntensity(lightSource, newValue);
        }
        
        public virtual float LightSource_GetOutsideIntensity(int lightSource)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_GetOutsideIntensity", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LightSource_GetOutsideIntensity(lightSource);
        }
        
        /// <summary>
        /// The fade size is a float that is forwarded without validation, including zero.
        /// </summary>
        public virtual void LightSource_SetFadeSize(int lightSource, float newValue)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_SetFadeSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LightSource_SetFadeSize(lightSource, newValue);
        }
        
        public virtual float LightSource_GetFadeSize(int lightSource)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_GetFadeSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LightSource_GetFadeSize(lightSource);
        }
        
        /// <summary>
        /// enabled is an int, and the getter below returns it unconverted rather than as a bool.
        /// </summary>
        public virtual void LightSource_SetEnabled(int lightSource, int enabled)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_SetEnabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LightSource_SetEnabled(lightSource, enabled);
        }
        
        public virtual int LightSource_GetEnabled(int lightSource)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_GetEnabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LightSource_GetEnabled(lightSource);
        }
        
        /// <summary>
        /// Width and height are ints that are forwarded unchecked, so 0 or negative sizes reach the
        /// control. The RGBA floats follow in the order red, green, blue, alpha.
        /// </summary>
        public virtual int CPUSurface_CreateFixed(int newWidth, int newHeight, float red, float green, float blue, float alpha)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CPUSurface_CreateFixed", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CPUSurface_CreateFixed(newWidth, newHeight, red, green, blue, alpha);
        }
        
        /// <summary>
        /// The parameter name cPUSurface is used as written. Like the other delete wrappers,
        /// nothing on the .NET side is cleared.
        /// </summary>
        public virtual void CPUSurface_Delete(int cPUSurface)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CPUSurface_Delete", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CPUSurface_Delete(cPUSurface);
        }
        
        public virtual int CPUSurface_GetWidth(int cPUSurface)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CPUSurface_GetWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CPUSurface_GetWidth(cPUSurface);
        }
        
        public virtual int CPUSurface_GetHeight(int cPUSurface)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CPUSurface_GetHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CPUSurface_GetHeight(cPUSurface);
        }
        
        /// <summary>
        /// The clamped and border getters differ in what they send. The border variant also carries
        /// a default RGBA, while this one sends only coordinates. Out-of-range coordinates such as
        /// x = -1 are not rejected here.
        /// </summary>
        public virtual void CPUSurface_GetPixelColor_Clamped_OutV4(int cPUSurface, int x, int y)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CPUSurface_GetPixelColor_Clamped_OutV4", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CPUSurface_GetPixelColor_Clamped_OutV4(cPUSurface, x, y);
        }
        
        public virtual void CPUSurface_GetPixelColor_Border_OutV4(int cPUSurface, int x, int y, float defaultRed, float defaultGreen, float defaultBlue, float defaultAlpha)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CPUSurface_GetPixelColor_Border_OutV4", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CPUSurface_GetPixelColor_Border_OutV4(cPUSurface, x, y, defaultRed, defaultGreen, defaultBlue, defaultAlpha);
        }
        
        /// <summary>
        /// Takes exactly the same arguments as CPUSurface_SetPixelColor_Warning below and differs
        /// only in which control method is called. Any difference in how out-of-range pixels are
        /// handled comes from the control.
        /// </summary>
        public virtual void CPUSurface_SetPixelColor_Ignore(int cPUSurface, int x, int y, float red, float green, float blue, float alpha)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CPUSurface_SetPixelColor_Ignore", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CPUSurface_SetPixelColor_Ignore(cPUSurface, x, y, red, green, blue, alpha);
        }
        
        /// <summary>
        /// One call covers the whole surface. The four floats are forwarded unclamped.
        /// </summary>
        public virtual void CPUSurface_FillWithColor(int cPUSurface, float red, float green, float blue, float alpha)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CPUSurface_FillWithColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CPUSurface_FillWithColor(cPUSurface, red, green, blue, alpha);
        }
        
        /// <summary>
        /// The source draw surface comes first and the destination CPU surface second, followed by
        /// six ints. For example, copying a 16 by 8 block from (0, 0) on the draw surface to (32,
        /// 4) on the CPU surface passes sourceLeft 0, sourceTop 0, destLeft 32, destTop 4, width
        /// 16, height 8. Swapping the two handles or the source and destination corners still
        /// compiles.
        /// </summary>
        public virtual void CPUSurface_CopyRectFromDrawSurface(int input_DrawSurface, int output_CPUSurface, int sourceLeft, int sourceTop, int destLeft, int destTop, int width, int height)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CPUSurface_CopyRectFromDrawSurface", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CPUSurface_CopyRectFromDrawSurface(input_DrawSurface, output_CPUSurface, sourceLeft, sourceTop, destLeft, destTop, width, height);
        }
        
        public virtual void CPUSurface_SetPixelColor_Warning(int cPUSurface, int x, int y, float red, float green, float blue, float alpha)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CPUSurface_SetPixelColor_Warning", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CPUSurface_SetPixelColor_Warning(cPUSurface, x, y, red, green, blue, alpha);
        }
        
        /// <summary>
        /// No file name is passed through this wrapper. The copy count and two int flags are the
        /// only arguments sent, and the returned int is the control's.
        /// </summary>
        public virtual int Sound_Buffer_LoadFromFile_InSB(int numberOfCopies, int loadAs3DSound, int loadAsEditable)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_LoadFromFile_InSB", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Sound_Buffer_LoadFromFile_InSB(numberOfCopies, loadAs3DSound, loadAsEditable);
        }
        
        /// <summary>
        /// Like the load wrapper, this takes no path and sends only the buffer handle.
        /// </summary>
        public virtual void Sound_Buffer_Editable_SaveToFile_InSB(int soundBuffer)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_Editable_SaveToFile_InSB", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Sound_Buffer_Editable_SaveToFile_InSB(soundBuffer);
        }
        
        /// <summary>
        /// Removes the buffer on the control side only. Any per-copy indices the caller kept are
        /// not touched here.
        /// </summary>
        public virtual void Sound_Buffer_Delete(int soundBuffer)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_Delete", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Sound_Buffer_Delete(soundBuffer);
        }
        
        /// <summary>
        /// The arguments go in the order soundBuffer, index, fromBeginning, looping, where the last
        /// two are int flags passed through unconverted.
        /// </summary>
        public virtual void Sound_Buffer_Play(int soundBuffer, int index, int fromBeginning, int looping)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_Play", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Sound_Buffer_Play(soundBuffer, index, fromBeginning, looping);
        }
        
        /// <summary>
        /// Addressed by the same (soundBuffer, index) pair as Sound_Buffer_Play.
        /// </summary>
        public virtual void Sound_Buffer_Stop(int soundBuffer, int index)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_Stop", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Sound_Buffer_Stop(soundBuffer, index);
        }
        
        /// <summary>
        /// The method name is used as it stands. It sends a single point as three floats, with no
        /// other per-instance argument.
        /// </summary>
        public virtual void Enviroment_UpdateAutomaticDetailLevels(float x, float y, float z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Enviroment_UpdateAutomaticDetailLevels", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Enviroment_UpdateAutomaticDetailLevels(x, y, z);
        }
        
        /// <summary>
        /// Forwards one instance int. Nothing in this class tracks which instance was chosen.
        /// </summary>
        public virtual void Enviroment_UseAsSkyInstance(int instance)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Enviroment_UseAsSkyInstance", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Enviroment_UseAsSkyInstance(instance);
        }
        
        /// <summary>
        /// Takes no arguments and returns nothing to the caller. The setter below sends the colour
        /// as three floats.
        /// </summary>
        public virtual void LightSource_GetAmbientLight_OutV3()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_GetAmbientLight_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LightSource_GetAmbientLight_OutV3();
        }
        
        /// <summary>
        /// r, g, b are forwarded unclamped, so values above 1 reach the control unchanged.
        /// </summary>
        public virtual void LightSource_SetAmbientLight(float r, float g, float b)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_SetAmbientLight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LightSource_SetAmbientLight(r, g, b);
        }
        
        /// <summary>
        /// Seven floats in the order position, radius, colour. The returned int is the only record
        /// of the new light and must be kept for later LightSource_ calls or LightSource_Delete.
        /// </summary>
        public virtual int LightSource_Create_Point_Shadowless(float pos_X, float pos_Y, float pos_Z, float radius, float r, float g, float b)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_Create_Point_Shadowless", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LightSource_Create_Point_Shadowless(pos_X, pos_Y, pos_Z, radius, r, g, b);
        }
        
        /// <summary>
        /// Takes a direction and a colour but no position, unlike the point and spot creators
        /// around it.
        /// </summary>
        public virtual int LightSource_Create_Sun_Shadowless(float dir_X, float dir_Y, float dir_Z, float r, float g, float b)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_Create_Sun_Shadowless", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LightSource_Create_Sun_Shadowless(dir_X, dir_Y, dir_Z, r, g, b);
        }
        
        /// <summary>
        /// Fifteen floats are sent in the order position, direction, up, radius, r, g, b,
        /// widthSlope, heightSlope. The two slope values can later be changed with their own
        /// setters below.
        /// </summary>
        public virtual int LightSource_Create_Spotlight_RoundAndSoft_Shadowless(float pos_X, float pos_Y, float pos_Z, float dir_X, float dir_Y, float dir_Z, float up_X, float up_Y, float up_Z, float radius, float r, float g, float b, float widthSlope, float heightSlope)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_Create_Spotlight_RoundAndSoft_Shadowless", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LightSource_Create_Spotlight_RoundAndSoft_Shadowless(pos_X, pos_Y, pos_Z, dir_X, dir_Y, dir_Z, up_X, up_Y, up_Z, radius, r, g, b, widthSlope, heightSlope);
        }
        
        public virtual void LightSource_Delete(int lightSource)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_Delete", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LightSource_Delete(lightSource);
        }
        
        /// <summary>
        /// Each setter and getter pair from here on makes separate control calls with no cached
        /// copy. newValue is forwarded without range checks.
        /// </summary>
        public virtual void LightSource_SetRadius(int lightSource, float newValue)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_SetRadius", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LightSource_SetRadius(lightSource, newValue);
        }
        
        public virtual float LightSource_GetRadius(int lightSource)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_GetRadius", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LightSource_GetRadius(lightSource);
        }
        
        /// <summary>
        /// There is a near-clip setter here but no far-clip setter. After creation, farClip can
        /// only be given through the shadow-casting creator.
        /// </summary>
        public virtual void LightSource_SetNearClip(int lightSource, float newValue)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_SetNearClip", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LightSource_SetNearClip(lightSource, newValue);
        }
        
        public virtual float LightSource_GetNearClip(int lightSource)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_GetNearClip", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LightSource_GetNearClip(lightSource);
        }
        
        public virtual void LightSource_SetWidthSlope(int lightSource, float newValue)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_SetWidthSlope", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LightSource_SetWidthSlope(lightSource, newValue);
        }
        
        public virtual float LightSource_GetWidthSlope(int lightSource)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_GetWidthSlope", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LightSource_GetWidthSlope(lightSource);
        }
        
        public virtual void LightSource_SetHeightSlope(int lightSource, float newValue)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_SetHeightSlope", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LightSource_SetHeightSlope(lightSource, newValue);
        }
        
        public virtual float LightSource_GetHeightSlope(int lightSource)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_GetHeightSlope", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LightSource_GetHeightSlope(lightSource);
        }
        
        /// <summary>
        /// Colour is sent as three floats with no alpha, unlike the RGBA instance and surface
        /// colours.
        /// </summary>
        public virtual void LightSource_SetColor(int lightSource, float r, float g, float b)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_SetColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LightSource_SetColor(lightSource, r, g, b);
        }
        
        public virtual void LightSource_GetColor_OutV3(int lightSource)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_GetColor_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LightSource_GetColor_OutV3(lightSource);
        }
        
        /// <summary>
        /// Sends a new position only, while direction and up are set separately by
        /// LightSource_SetDirection.
        /// </summary>
        public virtual void LightSource_SetPos(int lightSource, float x, float y, float z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_SetPos", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LightSource_SetPos(lightSource, x, y, z);
        }
        
        public virtual void LightSource_GetPos_OutV3(int lightSource)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_GetPos_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LightSource_GetPos_OutV3(lightSource);
        }
        
        /// <summary>
        /// Direction and up go together as six floats in the order dir, up. Neither vector is
        /// normalised or checked for being perpendicular in C#.
        /// </summary>
        public virtual void LightSource_SetDirection(int lightSource, float dir_X, float dir_Y, float dir_Z, float up_X, float up_Y, float up_Z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_SetDirection", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LightSource_SetDirection(lightSource, dir_X, dir_Y, dir_Z, up_X, up_Y, up_Z);
        }
        
        /// <summary>
        /// Void despite the _OutM3 name. The call runs on the control, and this wrapper returns no
        /// matrix to its caller.
        /// </summary>
        public virtual void LightSource_GetAxisSystem_OutM3(int lightSource)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_GetAxisSystem_OutM3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LightSource_GetAxisSystem_OutM3(lightSource);
        }
    }
}
