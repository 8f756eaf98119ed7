/*
 * Exposes light, texture, shader, post-effect, draw-surface, environment, camera and debug calls
 * on a Windows Forms ActiveX host control by forwarding each one to the ocx object. Every method
 * follows the same two steps. If ocx is null, it throws AxHost.InvalidActiveXStateException,
 * naming the method and marking the call as a method invocation. Otherwise it passes its arguments
 * through unchanged and returns whatever ocx returns. No state is kept here beyond ocx itself, so
 * this code imposes no call order except that ocx must be set first. Cameras, surfaces, textures,
 * shaders, instances and light sources are identified by int handles that the wrapper never
 * checks.
 */
namespace AxQuareVik
{


    public partial class AxMELROVEL : System.Windows.Forms.AxHost
    {

        /// <summary>
        /// Sets the atlas rectangle for an existing light source handle. The four bounds reach ocx
        /// in minU, maxU, minV, maxV order, and nothing here checks that a minimum is below its
        /// maximum or clamps the values to any range. Like every method in this class it is
        /// virtual, so an override that does not call the base version also skips the null guard
        /// below.
        /// </summary>
        public virtual void LightSource_SetTextureAtlasRect(int lightSource, float minU, float maxU, float minV, float maxV)
        {
            // The guard runs before any use of ocx, so a call made while ocx is null never reaches
            // the control. For example, calling this method with ocx null throws
            // InvalidActiveXStateException carrying "LightSource_SetTextureAtlasRect", not a
            // NullReferenceException.
            if ((this.ocx == null))
            {
                // The string literal is the method's own name, which lets the exception report
                // which wrapper call came too early. Renaming the method without updating this
                // literal would make that report misleading; the same pattern repeats in every
                // method below.
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_SetTextureAtlasRect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Arguments are forwarded by position. Swapping two float parameters in this signature
            // would silently change their meaning at the control without any compile error.
            this.ocx.LightSource_SetTextureAtlasRect(lightSource, minU, maxU, minV, maxV);
        }

        /// <summary>
        /// Returns void even though the name ends in OutV4. Whatever the call yields is not passed
        /// back through this wrapper's return value, so the caller has to obtain it by another
        /// route.
        /// </summary>
        public virtual void LightSource_GetTextureAtlasRect_OutV4(int lightSource)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_GetTextureAtlasRect_OutV4", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LightSource_GetTextureAtlasRect_OutV4(lightSource);
        }

        /// <summary>
        /// Creates a spotlight from position, direction and up vectors, a radius, an r, g, b
        /// colour, width and height slopes, and four atlas bounds. It returns the int handle that
        /// ocx gives back, which is the kind of value other LightSource methods here take as
        /// lightSource.
        /// </summary>
        public virtual int LightSource_Create_Spotlight_Atlas_Shadowless(float pos_X, float pos_Y, float pos_Z, float dir_X, float dir_Y, float dir_Z, float up_X, float up_Y, float up_Z, float radius, float r, float g, float b, float widthSlope, float heightSlope, float minU, float maxU, float minV, float maxV)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_Create_Spotlight_Atlas_Shadowless", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // All nineteen floats go through in declaration order: nine for the three vectors,
            // then radius, three colour components, two slopes and four atlas bounds. Of the three
            // spotlight creation methods in this class, this is the only one without nearClip,
            // shadowTransparency or resolutionGroup.
            return this.ocx.LightSource_Create_Spotlight_Atlas_Shadowless(pos_X, pos_Y, pos_Z, dir_X, dir_Y, dir_Z, up_X, up_Y, up_Z, radius, r, g, b, widthSlope, heightSlope, minU, maxU, minV, maxV);
        }

        /// <summary>
        /// Takes no handle, so whatever it clears is not narrowed to a single light source by any
        /// argument passed here.
        /// </summary>
        public virtual void LightSource_ClearShadows()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_ClearShadows", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LightSource_ClearShadows();
        }

        /// <summary>
        /// Takes the same vector, radius, colour and slope inputs as the atlas spotlight but no UV
        /// bounds. It adds nearClip, shadowTransparency and an int resolutionGroup, all forwarded
        /// as given, and returns the handle from ocx.
        /// </summary>
        public virtual int LightSource_Create_Spotlight_RoundAndSoft_Shadowcasting(float pos_X, float pos_Y, float pos_Z, float dir_X, float dir_Y, float dir_Z, float up_X, float up_Y, float up_Z, float radius, float r, float g, float b, float widthSlope, float heightSlope, float nearClip, float shadowTransparency, int resolutionGroup)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_Create_Spotlight_RoundAndSoft_Shadowcasting", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LightSource_Create_Spotlight_RoundAndSoft_Shadowcasting(pos_X, pos_Y, pos_Z, dir_X, dir_Y, dir_Z, up_X, up_Y, up_Z, radius, r, g, b, widthSlope, heightSlope, nearClip, shadowTransparency, resolutionGroup);
        }

        /// <summary>
        /// Combines the other two creation forms. The four atlas bounds sit between heightSlope and
        /// nearClip, so code switching from either of the other methods must insert the new
        /// arguments at exactly those positions. Twenty-one floats and one int are forwarded.
        /// </summary>
        public virtual int LightSource_Create_Spotlight_Atlas_Shadowcasting(float pos_X, float pos_Y, float pos_Z, float dir_X, float dir_Y, float dir_Z, float up_X, float up_Y, float up_Z, float radius, float r, float g, float b, float widthSlope, float heightSlope, float minU, float maxU, float minV, float maxV, float nearClip, float shadowTransparency, int resolutionGroup)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LightSource_Create_Spotlight_Atlas_Shadowcasting", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LightSource_Create_Spotlight_Atlas_Shadowcasting(pos_X, pos_Y, pos_Z, dir_X, dir_Y, dir_Z, up_X, up_Y, up_Z, radius, r, g, b, widthSlope, heightSlope, minU, maxU, minV, maxV, nearClip, shadowTransparency, resolutionGroup);
        }

        /// <summary>
        /// Returns void despite the OutSB suffix. The texture handle is its only input, and no text
        /// comes back through this wrapper's return value.
        /// </summary>
        public virtual void Texture_GetFilename_OutSB(int texture)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Texture_GetFilename_OutSB", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Texture_GetFilename_OutSB(texture);
        }

        /// <summary>
        /// Forwards only the texture handle. Nothing here checks that the texture exists or was
        /// locked before.
        /// </summary>
        public virtual void Texture_Unlock(int texture)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Texture_Unlock", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Texture_Unlock(texture);
        }

        /// <summary>
        /// Passes a texture handle to ocx to be used as the default texture. The wrapper keeps no
        /// record of which texture was chosen, so a later call simply sends another handle.
        /// </summary>
        public virtual void Texture_UseAsDefaultTexture(int texture)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Texture_UseAsDefaultTexture", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Texture_UseAsDefaultTexture(texture);
        }

        /// <summary>
        /// Like Texture_UseAsDefaultTexture, this forwards a bare handle. Any link between this
        /// atlas texture and the atlas bounds given to light sources is not made in this class.
        /// </summary>
        public virtual void Texture_UseAsLightProjectionAtlas(int texture)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Texture_UseAsLightProjectionAtlas", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Texture_UseAsLightProjectionAtlas(texture);
        }

        /// <summary>
        /// Takes the output surface before the post-effect handle. Neither
        /// PostEffect_GiveInputSurface nor PostEffect_GiveInputVector takes a post-effect handle,
        /// so any link between those inputs and this render is not made by this class.
        /// </summary>
        public virtual void PostEffect_RenderShader(int outputSurface, int postEffect)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PostEffect_RenderShader", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.PostEffect_RenderShader(outputSurface, postEffect);
        }

        /// <summary>
        /// The second parameter carries either a draw surface or a texture handle in the same int,
        /// so the wrapper cannot tell them apart. The index and subresourceType are forwarded as
        /// raw ints with no range check or mapping.
        /// </summary>
        public virtual void PostEffect_GiveInputSurface(int index, int drawSurfaceOrTexture, int subresourceType)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PostEffect_GiveInputSurface", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.PostEffect_GiveInputSurface(index, drawSurfaceOrTexture, subresourceType);
        }

        /// <summary>
        /// Forwards an index and four floats in x, y, z, w order. The index is not bounds-checked
        /// here.
        /// </summary>
        public virtual void PostEffect_GiveInputVector(int index, float x, float y, float z, float w)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PostEffect_GiveInputVector", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.PostEffect_GiveInputVector(index, x, y, z, w);
        }

        /// <summary>
        /// maxCountPerType is forwarded unchanged, so zero or negative values are not rejected
        /// here. The printed data does not come back through this void method.
        /// </summary>
        public virtual void Debug_PrintGeneralData_OutSB(int maxCountPerType)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Debug_PrintGeneralData_OutSB", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Debug_PrintGeneralData_OutSB(maxCountPerType);
        }

        /// <summary>
        /// Each Debug_GetLast counter below is a parameterless int read. The wrapper keeps no copy,
        /// so two calls can return different values if the control's state changed between them.
        /// </summary>
        public virtual int Debug_GetLastNumberOfVisibleLightSources()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Debug_GetLastNumberOfVisibleLightSources", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Debug_GetLastNumberOfVisibleLightSources();
        }

        /// <summary>
        /// Same pattern as the visible light source count. No relationship between the visible and
        /// culled counts is enforced or computed here.
        /// </summary>
        public virtual int Debug_GetLastNumberOfCulledLightSources()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Debug_GetLastNumberOfCulledLightSources", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Debug_GetLastNumberOfCulledLightSources();
        }

        /// <summary>
        /// Returns the value from ocx unchanged, with no caching or adjustment in the wrapper.
        /// </summary>
        public virtual int Debug_GetLastNumberOfVisibleInstances()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Debug_GetLastNumberOfVisibleInstances", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Debug_GetLastNumberOfVisibleInstances();
        }

        /// <summary>
        /// Pairs with the visible instance count above. Each is a separate call to ocx, so reading
        /// both is not atomic with respect to the control.
        /// </summary>
        public virtual int Debug_GetLastNumberOfCulledInstances()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Debug_GetLastNumberOfCulledInstances", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Debug_GetLastNumberOfCulledInstances();
        }

        /// <summary>
        /// Returns a float straight from ocx with no scaling or clamping, so the caller sees the
        /// control's own value as is.
        /// </summary>
        public virtual float Debug_GetPartAllocatedOfDepthAtlas()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Debug_GetPartAllocatedOfDepthAtlas", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Debug_GetPartAllocatedOfDepthAtlas();
        }

        /// <summary>
        /// Although the name reads like a yes/no query, it returns int rather than bool. No
        /// conversion happens here, so callers must interpret the value themselves.
        /// </summary>
        public virtual int Debug_WasDepthAtlasAllocationDenied()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Debug_WasDepthAtlasAllocationDenied", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Debug_WasDepthAtlasAllocationDenied();
        }

        /// <summary>
        /// Returns an int count. Message_GetContent_OutSB below takes no index, so this wrapper
        /// offers no way to request a particular message by position.
        /// </summary>
        public virtual int Message_GetCount()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Message_GetCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Message_GetCount();
        }

        /// <summary>
        /// Takes no arguments and returns void. The message text is not delivered through this
        /// call's return value.
        /// </summary>
        public virtual void Message_GetContent_OutSB()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Message_GetContent_OutSB", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Message_GetContent_OutSB();
        }

        /// <summary>
        /// The Enviroment spelling is part of the member names and must match exactly. This getter
        /// returns void despite the OutV4 suffix, so the colour is not returned here.
        /// </summary>
        public virtual void Enviroment_GetBackgroundColor_OutV4()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Enviroment_GetBackgroundColor_OutV4", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Enviroment_GetBackgroundColor_OutV4();
        }

        /// <summary>
        /// The colour components are forwarded as floats in red, green, blue, alpha order without
        /// clamping, so values outside any expected range reach ocx unchanged.
        /// </summary>
        public virtual void Enviroment_SetBackgroundColor(float red, float green, float blue, float alpha)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Enviroment_SetBackgroundColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Enviroment_SetBackgroundColor(red, green, blue, alpha);
        }

        /// <summary>
        /// Returns the far clip value from ocx. This class never compares it with the near clip
        /// value.
        /// </summary>
        public virtual float Enviroment_GetFarClipPlane()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Enviroment_GetFarClipPlane", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Enviroment_GetFarClipPlane();
        }

        /// <summary>
        /// Setting the far plane does not touch the near plane, and nothing here checks that near
        /// stays below far; the two setters are independent forwards.
        /// </summary>
        public virtual void Enviroment_SetFarClipPlane(float newValue)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Enviroment_SetFarClipPlane", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Enviroment_SetFarClipPlane(newValue);
        }

        /// <summary>
        /// Mirror of the far clip getter. It returns ocx's float unchanged.
        /// </summary>
        public virtual float Enviroment_GetNearClipPlane()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Enviroment_GetNearClipPlane", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Enviroment_GetNearClipPlane();
        }

        /// <summary>
        /// Forwards newValue with no check against zero, negative values or the current far plane.
        /// </summary>
        public virtual void Enviroment_SetNearClipPlane(float newValue)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Enviroment_SetNearClipPlane", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Enviroment_SetNearClipPlane(newValue);
        }

        /// <summary>
        /// Returns the float from ocx unchanged, with no clamping in the wrapper.
        /// </summary>
        public virtual float Enviroment_GetMaxFogIntensity()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Enviroment_GetMaxFogIntensity", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Enviroment_GetMaxFogIntensity();
        }

        /// <summary>
        /// Forwards newValue as is. Any limits on fog intensity are not applied in this class.
        /// </summary>
        public virtual void Enviroment_SetMaxFogIntensity(float newValue)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Enviroment_SetMaxFogIntensity", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Enviroment_SetMaxFogIntensity(newValue);
        }

        /// <summary>
        /// The medium-high and low-medium detail limits are stored through separate calls. Nothing
        /// in this class keeps them ordered relative to each other.
        /// </summary>
        public virtual float Enviroment_GetMediumHighDetailLimit()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Enviroment_GetMediumHighDetailLimit", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Enviroment_GetMediumHighDetailLimit();
        }

        /// <summary>
        /// Forwards newValue only. Setting this limit does not adjust the low-medium limit.
        /// </summary>
        public virtual void Enviroment_SetMediumHighDetailLimit(float newValue)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Enviroment_SetMediumHighDetailLimit", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Enviroment_SetMediumHighDetailLimit(newValue);
        }

        /// <summary>
        /// Getter for the second detail limit, returned from ocx unchanged.
        /// </summary>
        public virtual float Enviroment_GetLowMediumDetailLimit()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Enviroment_GetLowMediumDetailLimit", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Enviroment_GetLowMediumDetailLimit();
        }

        /// <summary>
        /// Forwards newValue without comparing it to the medium-high limit.
        /// </summary>
        public virtual void Enviroment_SetLowMediumDetailLimit(float newValue)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Enviroment_SetLowMediumDetailLimit", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Enviroment_SetLowMediumDetailLimit(newValue);
        }

        /// <summary>
        /// Returns visibility as an int. debugViewIndex is forwarded with no bounds check, so an
        /// out-of-range index is passed to ocx unchanged.
        /// </summary>
        public virtual int Camera_GetDebugViewVisibility(int camera, int debugViewIndex)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Camera_GetDebugViewVisibility", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Camera_GetDebugViewVisibility(camera, debugViewIndex);
        }

        /// <summary>
        /// visible is an int and is forwarded unchanged, so a value such as 5 is not normalised to
        /// 1 by the wrapper.
        /// </summary>
        public virtual void Camera_SetDebugViewVisibility(int camera, int debugViewIndex, int visible)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Camera_SetDebugViewVisibility", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Camera_SetDebugViewVisibility(camera, debugViewIndex, visible);
        }

        /// <summary>
        /// Forwards twelve arguments in this order: camera, output surface, instance, material
        /// shader override, filter index, rendering method, useDepthBuffer as an int, an RGBA
        /// colour, and part. All int selectors and flags go through raw, so reordering parameters
        /// here would mismatch them at the control.
        /// </summary>
        public virtual void Camera_RenderInstance(int inputCamera, int outputSurface, int instance, int materialShaderOverride, int filterIndex, int renderingMethod, int useDepthBuffer, float instanceColor_Red, float instanceColor_Green, float instanceColor_Blue, float instanceColor_Alpha, int part)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Camera_RenderInstance", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Camera_RenderInstance(inputCamera, outputSurface, instance, materialShaderOverride, filterIndex, renderingMethod, useDepthBuffer, instanceColor_Red, instanceColor_Green, instanceColor_Blue, instanceColor_Alpha, part);
        }

        /// <summary>
        /// Takes no arguments yet returns an int handle. Any file or source it loads from is not
        /// passed through this call, and the same holds for the other Shader_LoadAs methods with
        /// the InSB suffix.
        /// </summary>
        public virtual int Shader_LoadAsMaterial_InSB()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Shader_LoadAsMaterial_InSB", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Shader_LoadAsMaterial_InSB();
        }

        /// <summary>
        /// Same shape as the material loader: no input parameter, and the returned int is the
        /// handle ocx produces.
        /// </summary>
        public virtual int Shader_LoadAsPostEffect_InSB()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Shader_LoadAsPostEffect_InSB", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Shader_LoadAsPostEffect_InSB();
        }

        /// <summary>
        /// Returns void despite the OutSB suffix. Only the shader handle is passed in.
        /// </summary>
        public virtual void Shader_GetFilename_OutSB(int shader)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Shader_GetFilename_OutSB", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Shader_GetFilename_OutSB(shader);
        }

        /// <summary>
        /// Forwards the shader handle. No lock state is tracked in this class.
        /// </summary>
        public virtual void Shader_Unlock(int shader)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Shader_Unlock", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Shader_Unlock(shader);
        }

        /// <summary>
        /// The parameter is named materialShader, but it is still a plain int. The wrapper does not
        /// check that the handle came from Shader_LoadAsMaterial_InSB.
        /// </summary>
        public virtual void Shader_UseAsDefaultMaterialShader(int materialShader)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Shader_UseAsDefaultMaterialShader", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Shader_UseAsDefaultMaterialShader(materialShader);
        }

        /// <summary>
        /// Forwards newValue as is. The wrapper does not add it to the previous time, so the caller
        /// supplies the full value on each call.
        /// </summary>
        public virtual void Shader_SetGlobalTime(float newValue)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Shader_SetGlobalTime", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Shader_SetGlobalTime(newValue);
        }

        /// <summary>
        /// Returns the float from ocx, which is not cached here, so it reflects the control's
        /// current value.
        /// </summary>
        public virtual float Shader_GetGlobalTime()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Shader_GetGlobalTime", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Shader_GetGlobalTime();
        }

        /// <summary>
        /// Third loader with no arguments. It returns the int handle from ocx.
        /// </summary>
        public virtual int Shader_LoadAsDrawShader_InSB()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Shader_LoadAsDrawShader_InSB", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Shader_LoadAsDrawShader_InSB();
        }

        /// <summary>
        /// Takes no arguments and returns an int of the same type used for outputSurface and
        /// drawSurface parameters elsewhere in this class.
        /// </summary>
        public virtual int DrawSurface_GetFinalOutput()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawSurface_GetFinalOutput", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawSurface_GetFinalOutput();
        }

        /// <summary>
        /// Width, height, depth buffer count and useExtraColorBuffer are all ints. Zero or negative
        /// sizes are not rejected here.
        /// </summary>
        public virtual int DrawSurface_CreateFixed(int newWidth, int newHeight, int numberOfDepthBuffers, int useExtraColorBuffer)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawSurface_CreateFixed", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawSurface_CreateFixed(newWidth, newHeight, numberOfDepthBuffers, useExtraColorBuffer);
        }

        /// <summary>
        /// Forwards two float multipliers, two int adders and the buffer settings. How a size is
        /// derived from these values is left to ocx, not computed in this method;
        /// DrawSurface_IsAutoSized can later report which kind of surface a handle refers to.
        /// </summary>
        public virtual int DrawSurface_CreateAutoSized(float widthMultiplier, float heightMultiplier, int widthAdder, int heightAdder, int numberOfDepthBuffers, int useExtraColorBuffer)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawSurface_CreateAutoSized", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawSurface_CreateAutoSized(widthMultiplier, heightMultiplier, widthAdder, heightAdder, numberOfDepthBuffers, useExtraColorBuffer);
        }

        /// <summary>
        /// This class keeps no list of surfaces, so a handle used after this call still reaches ocx
        /// unchanged.
        /// </summary>
        public virtual void DrawSurface_Delete(int drawSurface)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawSurface_Delete", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DrawSurface_Delete(drawSurface);
        }

        /// <summary>
        /// Returns the width reported by ocx. For an auto-sized surface this wrapper does not cache
        /// the value, so repeated calls reflect the control's current state.
        /// </summary>
        public virtual int DrawSurface_GetWidth(int drawSurface)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawSurface_GetWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawSurface_GetWidth(drawSurface);
        }

        /// <summary>
        /// Height counterpart of DrawSurface_GetWidth, with the same lack of caching.
        /// </summary>
        public virtual int DrawSurface_GetHeight(int drawSurface)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawSurface_GetHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawSurface_GetHeight(drawSurface);
        }

        /// <summary>
        /// Returns an int rather than a bool, so callers must interpret the value themselves.
        /// </summary>
        public virtual int DrawSurface_IsAutoSized(int drawSurface)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawSurface_IsAutoSized", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawSurface_IsAutoSized(drawSurface);
        }

        /// <summary>
        /// Reports the count that was given at creation through ocx. No copy of it is kept here.
        /// </summary>
        public virtual int DrawSurface_GetNumberOfDepthBuffers(int drawSurface)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawSurface_GetNumberOfDepthBuffers", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawSurface_GetNumberOfDepthBuffers(drawSurface);
        }

        /// <summary>
        /// Returns an int flag corresponding to useExtraColorBuffer at creation, with no conversion
        /// to bool.
        /// </summary>
        public virtual int DrawSurface_HasExtraColorBuffer(int drawSurface)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawSurface_HasExtraColorBuffer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawSurface_HasExtraColorBuffer(drawSurface);
        }

        /// <summary>
        /// x and y are ints forwarded without bounds checks, and the colour does not come back
        /// through this void method.
        /// </summary>
        public virtual void DrawSurface_GetPixelColor_OutV4(int drawSurface, int x, int y)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawSurface_GetPixelColor_OutV4", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DrawSurface_GetPixelColor_OutV4(drawSurface, x, y);
        }

        /// <summary>
        /// Takes a surface handle and returns an int, but has no filename parameter, so the
        /// destination is not passed through this call.
        /// </summary>
        public virtual int DrawSurface_SaveToFile_InSB(int drawSurface)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawSurface_SaveToFile_InSB", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawSurface_SaveToFile_InSB(drawSurface);
        }

        /// <summary>
        /// The four colour components are forwarded in red, green, blue, alpha order without
        /// clamping.
        /// </summary>
        public virtual void DrawSurface_FillWithColor(int drawSurface, float red, float green, float blue, float alpha)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawSurface_FillWithColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DrawSurface_FillWithColor(drawSurface, red, green, blue, alpha);
        }

        /// <summary>
        /// Each call forwards one pixel to ocx, so writing many pixels means one crossing into the
        /// control per pixel. Coordinates and colour are not checked here.
        /// </summary>
        public virtual void DrawSurface_SetPixelColor(int drawSurface, int x, int y, float red, float green, float blue, float alpha)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawSurface_SetPixelColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DrawSurface_SetPixelColor(drawSurface, x, y, red, green, blue, alpha);
        }

        /// <summary>
        /// Forwards only the surface handle. The colour contents are not touched by anything in
        /// this wrapper.
        /// </summary>
        public virtual void DrawSurface_ClearDepthBuffer(int drawSurface)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawSurface_ClearDepthBuffer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DrawSurface_ClearDepthBuffer(drawSurface);
        }

        /// <summary>
        /// Takes no arguments and returns the new texture's int handle, which the other Texture
        /// methods take as texture.
        /// </summary>
        public virtual int Texture_Load_InSB()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Texture_Load_InSB", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Texture_Load_InSB();
        }

        /// <summary>
        /// Returns the width from ocx for the given texture handle, unchecked here.
        /// </summary>
        public virtual int Texture_GetWidth(int texture)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Texture_GetWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Texture_GetWidth(texture);
        }

        /// <summary>
        /// Height counterpart of Texture_GetWidth.
        /// </summary>
        public virtual int Texture_GetHeight(int texture)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Texture_GetHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Texture_GetHeight(texture);
        }

        /// <summary>
        /// Returns a float for one instance handle. Its relation to the two Enviroment detail
        /// limits is not computed in this class.
        /// </summary>
        public virtual float Instance_GetDetailLevel_Float(int instance)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Instance_GetDetailLevel_Float", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Instance_GetDetailLevel_Float(instance);
        }

        /// <summary>
        /// Forwards camera, output surface and an int shaderChannel. The wrapper does not check
        /// that the surface handle came from a DrawSurface method.
        /// </summary>
        public virtual void Camera_RenderScene(int inputCamera, int outputSurface, int shaderChannel)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Camera_RenderScene", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Camera_RenderScene(inputCamera, outputSurface, shaderChannel);
        }

        /// <summary>
        /// Returns the int handle that the other Camera methods take as camera or inputCamera.
        /// </summary>
        public virtual int Camera_Create()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Camera_Create", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Camera_Create();
        }

        /// <summary>
        /// The four FOV setters are separate methods for radians and degrees, and no unit
        /// conversion happens here. For example, passing 90 to this radians form sends 90 to ocx as
        /// is, not 1.5708.
        /// </summary>
        public virtual void Camera_SetHorizontalFOV_InRadians(int camera, float fOV)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Camera_SetHorizontalFOV_InRadians", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Camera_SetHorizontalFOV_InRadians(camera, fOV);
        }

        /// <summary>
        /// Vertical counterpart of the radians setter, with the same lack of conversion.
        /// </summary>
        public virtual void Camera_SetVerticalFOV_InRadians(int camera, float fOV)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Camera_SetVerticalFOV_InRadians", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Camera_SetVerticalFOV_InRadians(camera, fOV);
        }

        /// <summary>
        /// Degrees form. The value is forwarded unchanged, and the wrapper does not convert between
        /// the two units.
        /// </summary>
        public virtual void Camera_SetHorizontalFOV_InDegrees(int camera, float fOV)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Camera_SetHorizontalFOV_InDegrees", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Camera_SetHorizontalFOV_InDegrees(camera, fOV);
        }

        /// <summary>
        /// Vertical degrees form. Setting it does not touch the horizontal FOV in this class.
        /// </summary>
        public virtual void Camera_SetVerticalFOV_InDegrees(int camera, float fOV)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Camera_SetVerticalFOV_InDegrees", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Camera_SetVerticalFOV_InDegrees(camera, fOV);
        }

        /// <summary>
        /// Forwards nine floats as position, then target, then up. For example, Camera_Place(cam,
        /// 0, 0, -10, 0, 0, 0, 0, 1, 0) sends position (0, 0, -10), target (0, 0, 0) and up (0, 1,
        /// 0) in that order.
        /// </summary>
        public virtual void Camera_Place(int camera, float position_X, float position_Y, float position_Z, float target_X, float target_Y, float target_Z, float up_X, float up_Y, float up_Z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Camera_Place", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Camera_Place(camera, position_X, position_Y, position_Z, target_X, target_Y, target_Z, up_X, up_Y, up_Z);
        }

        /// <summary>
        /// Returns void despite the OutV3 suffix, so the position set by Camera_Place is not
        /// returned through this wrapper.
        /// </summary>
        public virtual void Camera_GetPosition_OutV3(int camera)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Camera_GetPosition_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Camera_GetPosition_OutV3(camera);
        }

        /// <summary>
        /// Target counterpart of Camera_GetPosition_OutV3, also returning nothing directly.
        /// </summary>
        public virtual void Camera_GetTarget_OutV3(int camera)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Camera_GetTarget_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Camera_GetTarget_OutV3(camera);
        }

        /// <summary>
        /// Up-vector counterpart. Like the other two OutV3 getters, it forwards only the camera
        /// handle.
        /// </summary>
        public virtual void Camera_GetUp_OutV3(int camera)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Camera_GetUp_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Camera_GetUp_OutV3(camera);
        }
    }
}
