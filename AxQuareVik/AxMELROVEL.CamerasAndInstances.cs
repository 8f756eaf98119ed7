/*
 * Forwards camera, instance, model-shape and model-bone calls from .NET code to a hosted ActiveX
 * control, with one public virtual method per control method. Each method first tests the field
 * ocx. When it is null, the method throws AxHost.InvalidActiveXStateException carrying its own
 * name and the MethodInvoke kind, so nothing reaches the control. Otherwise the arguments are
 * passed across unchanged and any return value comes back unchanged. The methods keep no state of
 * their own between calls, so ocx is the only thing they share, and the caller holds every int
 * handle the control hands out.
 */
using AxHost = System.Windows.Forms.AxHost;

namespace AxQuareVik
{
    public partial class AxMELROVEL :AxHost
    {
        /// <summary>
        /// Passes the camera number straight to the control. The wrapper keeps no list of cameras,
        /// so nothing on the .NET side is cleared by this call, and a later call with the same
        /// number is forwarded exactly as before.
        /// </summary>
        public virtual void Camera_Delete(int camera)
        {
            // The null test comes before any use of ocx, so calling through an unattached wrapper
            // raises a named AxHost exception rather than a NullReferenceException from the member
            // access further down.
            if(this.ocx == null)
            {
                // The string is this method's own name, and each wrapper passes its own. When a
                // wrapper is copied to add another, this string has to change as well, or the
                // exception will report the wrong method.
                throw new AxHost.InvalidActiveXStateException("Camera_Delete", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Camera_Delete(camera);
        }
        /// <summary>
        /// Reads the angle from its own control method. No conversion between radians and degrees
        /// is done in C#, so this and the degrees getter below are two independent calls to the
        /// control.
        /// </summary>
        public virtual float Camera_GetFieldOfViewInRadians(int camera)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Camera_GetFieldOfViewInRadians", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Nothing here catches exceptions, so any error raised by the interop call itself
            // propagates to the caller unchanged.
            return this.ocx.Camera_GetFieldOfViewInRadians(camera);
        }
        public virtual float Camera_GetFieldOfViewInDegrees(int camera)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Camera_GetFieldOfViewInDegrees", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Camera_GetFieldOfViewInDegrees(camera);
        }
        /// <summary>
        /// Returns an int, not a bool. The wrapper does no conversion or range check, so whatever
        /// int the control produces reaches the caller as is.
        /// </summary>
        public virtual int Camera_IsFieldOfViewVertical(int camera)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Camera_IsFieldOfViewVertical", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Camera_IsFieldOfViewVertical(camera);
        }
        /// <summary>
        /// Although the name speaks of a 4x4 output, this wrapper is void and hands no value back
        /// to its caller. The effect of the call stays with the control.
        /// </summary>
        public virtual void Camera_Get4x4System_OutM4(int camera)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Camera_Get4x4System_OutM4", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Camera_Get4x4System_OutM4(camera);
        }
        /// <summary>
        /// All six floats are forwarded in declared order without validation. A zero-length normal
        /// (0, 0, 0) or a negative refractiveMultiplier reaches the control exactly as given.
        /// Because every plane argument is a float, swapping d with one of the normal components
        /// still compiles.
        /// </summary>
        public virtual void Camera_GiveCuttingPlane(int camera, float nX, float nY, float nZ, float d, float refractiveMultiplier)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Camera_GiveCuttingPlane", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Camera_GiveCuttingPlane(camera, nX, nY, nZ, d, refractiveMultiplier);
        }
        /// <summary>
        /// Takes only the camera number. No plane values are sent, so removal needs no knowledge of
        /// what was passed to Camera_GiveCuttingPlane.
        /// </summary>
        public virtual void Camera_RemoveCuttingPlane(int camera)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Camera_RemoveCuttingPlane", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Camera_RemoveCuttingPlane(camera);
        }
        /// <summary>
        /// The int comes back unconverted. Callers should compare it the way the control defines it
        /// rather than treating it as a .NET bool.
        /// </summary>
        public virtual int Camera_HasCuttingPlane(int camera)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Camera_HasCuttingPlane", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Camera_HasCuttingPlane(camera);
        }
        public virtual void Camera_GetCuttingPlane_OutV4(int camera)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Camera_GetCuttingPlane_OutV4", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Camera_GetCuttingPlane_OutV4(camera);
        }
        /// <summary>
        /// This class has no separate setter for this value. The only place a value of this name is
        /// passed in is the last argument of Camera_GiveCuttingPlane.
        /// </summary>
        public virtual float Camera_GetRefractiveMultiplier(int camera)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Camera_GetRefractiveMultiplier", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Camera_GetRefractiveMultiplier(camera);
        }
        public virtual int Camera_IsOrthogonal(int camera)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Camera_IsOrthogonal", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Camera_IsOrthogonal(camera);
        }
        /// <summary>
        /// The flag travels as an int and is not narrowed to 0 or 1, so a value such as 5 is
        /// forwarded unchanged.
        /// </summary>
        public virtual void Camera_SetOrthogonal(int camera, int orthogonal)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Camera_SetOrthogonal", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Camera_SetOrthogonal(camera, orthogonal);
        }
        /// <summary>
        /// The getter and the matching setter below are separate control calls with no cached copy.
        /// A get after a set therefore reports what the control holds, not a value remembered in
        /// C#.
        /// </summary>
        public virtual float Camera_GetHalfWidth(int camera)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Camera_GetHalfWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Camera_GetHalfWidth(camera);
        }
        /// <summary>
        /// halfWidth goes across unchecked, including zero or negative values.
        /// </summary>
        public virtual void Camera_SetHalfWidth(int camera, float halfWidth)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Camera_SetHalfWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Camera_SetHalfWidth(camera, halfWidth);
        }
        public virtual float Camera_GetHalfHeight(int camera)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Camera_GetHalfHeight", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Camera_GetHalfHeight(camera);
        }
        public virtual void Camera_SetHalfHeight(int camera, float halfHeight)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Camera_SetHalfHeight", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Camera_SetHalfHeight(camera, halfHeight);
        }
        public virtual void Camera_GetDirection_OutV3(int camera)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Camera_GetDirection_OutV3", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Camera_GetDirection_OutV3(camera);
        }
        /// <summary>
        /// Position and the three axis setters that follow each send one vector as three floats.
        /// They are independent calls, so setting one axis does not touch the others here, and
        /// keeping the axes consistent with each other is left to the caller or the control.
        /// </summary>
        public virtual void Instance_SetPosition(int instance, float x, float y, float z)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_SetPosition", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_SetPosition(instance, x, y, z);
        }
        public virtual void Instance_SetXAxis(int instance, float x, float y, float z)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_SetXAxis", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_SetXAxis(instance, x, y, z);
        }
        public virtual void Instance_SetYAxis(int instance, float x, float y, float z)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_SetYAxis", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_SetYAxis(instance, x, y, z);
        }
        public virtual void Instance_SetZAxis(int instance, float x, float y, float z)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_SetZAxis", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_SetZAxis(instance, x, y, z);
        }
        /// <summary>
        /// Void like the other _OutV3 getters: the call runs on the control, and this wrapper
        /// returns nothing to the caller.
        /// </summary>
        public virtual void Instance_GetPosition_OutV3(int instance)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_GetPosition_OutV3", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_GetPosition_OutV3(instance);
        }
        public virtual void Instance_GetXAxis_OutV3(int instance)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_GetXAxis_OutV3", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_GetXAxis_OutV3(instance);
        }
        public virtual void Instance_GetYAxis_OutV3(int instance)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_GetYAxis_OutV3", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_GetYAxis_OutV3(instance);
        }
        public virtual void Instance_GetZAxis_OutV3(int instance)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_GetZAxis_OutV3", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_GetZAxis_OutV3(instance);
        }
        /// <summary>
        /// Visibility is addressed by the pair (instance, shaderChannel), and the getter below
        /// takes the same pair. The visible flag is an int passed through unaltered.
        /// </summary>
        public virtual void Instance_SetVisibility(int instance, int shaderChannel, int visible)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_SetVisibility", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_SetVisibility(instance, shaderChannel, visible);
        }
        public virtual int Instance_GetVisibility(int instance, int shaderChannel)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_GetVisibility", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Instance_GetVisibility(instance, shaderChannel);
        }
        public virtual void Instance_SetMirrored(int instance, int mirrored)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_SetMirrored", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_SetMirrored(instance, mirrored);
        }
        public virtual int Instance_GetMirrored(int instance)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_GetMirrored", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Instance_GetMirrored(instance);
        }
        /// <summary>
        /// The wrapper holds no reference to instances, so after this call nothing in this class
        /// stops the same int from being passed to later Instance_ methods. Any such call is
        /// forwarded like any other.
        /// </summary>
        public virtual void Instance_Delete(int instance)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_Delete", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_Delete(instance);
        }
        /// <summary>
        /// No clamping happens in C#. A red of 1.5 or an alpha of -0.2 is sent to the control
        /// unchanged, in the order red, green, blue, alpha.
        /// </summary>
        public virtual void Instance_SetColor(int instance, float red, float green, float blue, float alpha)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_SetColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_SetColor(instance, red, green, blue, alpha);
        }
        public virtual void Instance_GetColor_OutV4(int instance)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_GetColor_OutV4", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_GetColor_OutV4(instance);
        }
        public virtual void Instance_Get4x4System_OutM4(int instance)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_Get4x4System_OutM4", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_Get4x4System_OutM4(instance);
        }
        /// <summary>
        /// A single int carries either kind of handle that the parameter name allows, and the
        /// wrapper cannot tell them apart. It is forwarded with overrideChannel exactly as given.
        /// </summary>
        public virtual void Instance_SetTextureOverride(int instance, int overrideChannel, int drawSurfaceOrTexture)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_SetTextureOverride", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_SetTextureOverride(instance, overrideChannel, drawSurfaceOrTexture);
        }
        public virtual int Instance_GetTextureOverride(int instance, int overrideChannel)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_GetTextureOverride", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Instance_GetTextureOverride(instance, overrideChannel);
        }
        /// <summary>
        /// The int setter and Instance_SetDetailLevel_Float further down call two different control
        /// methods. No rounding is done between them here, so 2.7 passed to the float variant is
        /// not turned into 2 or 3 by this class.
        /// </summary>
        public virtual void Instance_SetDetailLevel(int instance, int detailLevel)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_SetDetailLevel", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_SetDetailLevel(instance, detailLevel);
        }
        public virtual int Instance_GetDetailLevel(int instance)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_GetDetailLevel", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Instance_GetDetailLevel(instance);
        }
        /// <summary>
        /// The automatic setting is its own int flag, separate from the explicit level set above.
        /// The wrapper does not make one override the other.
        /// </summary>
        public virtual void Instance_SetAutoDetailLevel(int instance, int autoDetailLevel)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_SetAutoDetailLevel", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_SetAutoDetailLevel(instance, autoDetailLevel);
        }
        public virtual int Instance_GetAutoDetailLevel(int instance)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_GetAutoDetailLevel", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Instance_GetAutoDetailLevel(instance);
        }
        /// <summary>
        /// Links two caller-held ints, the instance and the bone frame, through a single forwarded
        /// call. Nothing here checks that the bone frame exists.
        /// </summary>
        public virtual void Instance_AssignBoneFrame(int instance, int boneFrame)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_AssignBoneFrame", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_AssignBoneFrame(instance, boneFrame);
        }
        /// <summary>
        /// Takes rigidBody then useLocalScaling. The interpolated variant below inserts timeOffset
        /// between them, so when switching a call from one to the other the third argument changes
        /// meaning. The compiler will still accept an int literal where the float is expected.
        /// </summary>
        public virtual void Instance_PlaceAtRigidBody(int instance, int rigidBody, int useLocalScaling)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_PlaceAtRigidBody", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_PlaceAtRigidBody(instance, rigidBody, useLocalScaling);
        }
        /// <summary>
        /// timeOffset is a float forwarded without range checks, so negative offsets are passed
        /// through as well.
        /// </summary>
        public virtual void Instance_PlaceAtRigidBody_Interpolated(int instance, int rigidBody, float timeOffset, int useLocalScaling)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_PlaceAtRigidBody_Interpolated", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_PlaceAtRigidBody_Interpolated(instance, rigidBody, timeOffset, useLocalScaling);
        }
        /// <summary>
        /// Same argument list as Instance_PlaceAtRigidBody but routed to a different control
        /// method. Which one a caller uses decides the control-side behaviour, not anything in C#.
        /// </summary>
        public virtual void Instance_FollowRigidBody(int instance, int rigidBody, int useLocalScaling)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_FollowRigidBody", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_FollowRigidBody(instance, rigidBody, useLocalScaling);
        }
        /// <summary>
        /// Returns the control's int as is, and the wrapper keeps no record of which body was given
        /// to Instance_FollowRigidBody.
        /// </summary>
        public virtual int Instance_GetFollowedRigidBody(int instance)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_GetFollowedRigidBody", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Instance_GetFollowedRigidBody(instance);
        }
        public virtual void Instance_SetDetailLevel_Float(int instance, float detailLevel)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_SetDetailLevel_Float", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_SetDetailLevel_Float(instance, detailLevel);
        }
        /// <summary>
        /// Shape members address a shape by the pair (model, shapeIndex). shapeIndex is not checked
        /// against any count in this class, so range errors surface only from the control.
        /// </summary>
        public virtual void Model_Shape_SetYAxis(int model, int shapeIndex, float x, float y, float z)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_SetYAxis", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_SetYAxis(model, shapeIndex, x, y, z);
        }
        public virtual void Model_Shape_GetYAxis_OutV3(int model, int shapeIndex)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_GetYAxis_OutV3", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_GetYAxis_OutV3(model, shapeIndex);
        }
        public virtual void Model_Shape_SetZAxis(int model, int shapeIndex, float x, float y, float z)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_SetZAxis", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_SetZAxis(model, shapeIndex, x, y, z);
        }
        public virtual void Model_Shape_GetZAxis_OutV3(int model, int shapeIndex)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_GetZAxis_OutV3", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_GetZAxis_OutV3(model, shapeIndex);
        }
        /// <summary>
        /// shapeType is a plain int with no enum on the .NET side, so any int compiles and is
        /// forwarded.
        /// </summary>
        public virtual void Model_Shape_SetShapeType(int model, int shapeIndex, int shapeType)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_SetShapeType", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_SetShapeType(model, shapeIndex, shapeType);
        }
        public virtual int Model_Shape_GetShapeType(int model, int shapeIndex)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_GetShapeType", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_Shape_GetShapeType(model, shapeIndex);
        }
        /// <summary>
        /// collisionType is likewise an unrestricted int passed straight through.
        /// </summary>
        public virtual void Model_Shape_SetCollisionType(int model, int shapeIndex, int collisionType)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_SetCollisionType", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_SetCollisionType(model, shapeIndex, collisionType);
        }
        public virtual int Model_Shape_GetCollisionType(int model, int shapeIndex)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_GetCollisionType", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_Shape_GetCollisionType(model, shapeIndex);
        }
        /// <summary>
        /// The radius setter and the half-size setters below each change one float on one shape. No
        /// relation between them is enforced here.
        /// </summary>
        public virtual void Model_Shape_SetRadius(int model, int shapeIndex, float radius)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_SetRadius", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_SetRadius(model, shapeIndex, radius);
        }
        public virtual float Model_Shape_GetRadius(int model, int shapeIndex)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_GetRadius", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_Shape_GetRadius(model, shapeIndex);
        }
        public virtual void Model_Shape_SetHalfWidth(int model, int shapeIndex, float halfWidth)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_SetHalfWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_SetHalfWidth(model, shapeIndex, halfWidth);
        }
        public virtual float Model_Shape_GetHalfWidth(int model, int shapeIndex)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_GetHalfWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_Shape_GetHalfWidth(model, shapeIndex);
        }
        public virtual void Model_Shape_SetHalfHeight(int model, int shapeIndex, float halfHeight)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_SetHalfHeight", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_SetHalfHeight(model, shapeIndex, halfHeight);
        }
        public virtual float Model_Shape_GetHalfHeight(int model, int shapeIndex)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_GetHalfHeight", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_Shape_GetHalfHeight(model, shapeIndex);
        }
        public virtual void Model_Shape_SetHalfDepth(int model, int shapeIndex, float halfDepth)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_SetHalfDepth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_SetHalfDepth(model, shapeIndex, halfDepth);
        }
        public virtual float Model_Shape_GetHalfDepth(int model, int shapeIndex)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_GetHalfDepth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_Shape_GetHalfDepth(model, shapeIndex);
        }
        /// <summary>
        /// The count returned here is what a caller would use to bound its own loop over
        /// Model_Shape_GetPoint_OutV3. The wrapper itself does not bound anything.
        /// </summary>
        public virtual int Model_Shape_GetNumberOfPoints(int model, int shapeIndex)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_GetNumberOfPoints", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_Shape_GetNumberOfPoints(model, shapeIndex);
        }
        /// <summary>
        /// pointIndex is forwarded without a bounds check against Model_Shape_GetNumberOfPoints.
        /// </summary>
        public virtual void Model_Shape_GetPoint_OutV3(int model, int shapeIndex, int pointIndex)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_GetPoint_OutV3", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_GetPoint_OutV3(model, shapeIndex, pointIndex);
        }
        public virtual void Model_Shape_SetPoint(int model, int shapeIndex, int pointIndex, float x, float y, float z)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_SetPoint", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_SetPoint(model, shapeIndex, pointIndex, x, y, z);
        }
        /// <summary>
        /// No position argument is taken, so the caller cannot choose where the point goes through
        /// this wrapper. The returned int is whatever the control reports.
        /// </summary>
        public virtual int Model_Shape_InsertPoint(int model, int shapeIndex, float x, float y, float z)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_InsertPoint", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_Shape_InsertPoint(model, shapeIndex, x, y, z);
        }
        /// <summary>
        /// This wrapper and the _PreserveOrder one below take identical arguments and differ only
        /// in which control method they call. Any difference in the resulting point order comes
        /// from the control.
        /// </summary>
        public virtual void Model_Shape_DeletePoint(int model, int shapeIndex, int pointIndex)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_DeletePoint", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_DeletePoint(model, shapeIndex, pointIndex);
        }
        public virtual void Model_Shape_DeletePoint_PreserveOrder(int model, int shapeIndex, int pointIndex)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_DeletePoint_PreserveOrder", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_DeletePoint_PreserveOrder(model, shapeIndex, pointIndex);
        }
        /// <summary>
        /// Takes two shape indices of the same model. Passing the same index twice is forwarded as
        /// is.
        /// </summary>
        public virtual void Model_Shape_SwapOrder(int model, int shapeIndexA, int shapeIndexB)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_SwapOrder", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_SwapOrder(model, shapeIndexA, shapeIndexB);
        }
        /// <summary>
        /// Swaps within one shape, so the two point indices share the single model and shapeIndex
        /// given.
        /// </summary>
        public virtual void Model_Shape_SwapPointOrder(int model, int shapeIndex, int pointIndexA, int pointIndexB)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_SwapPointOrder", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_SwapPointOrder(model, shapeIndex, pointIndexA, pointIndexB);
        }
        /// <summary>
        /// Stores one four-float slot chosen by index, sent in the order x, y, z, w. The getter
        /// below takes the same (instance, index) pair.
        /// </summary>
        public virtual void Instance_SetUserDefinedData(int instance, int index, float x, float y, float z, float w)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_SetUserDefinedData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_SetUserDefinedData(instance, index, x, y, z, w);
        }
        public virtual void Instance_GetUserDefinedData_OutV4(int instance, int index)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_GetUserDefinedData_OutV4", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_GetUserDefinedData_OutV4(instance, index);
        }
        /// <summary>
        /// Returns the control's int unchanged. Nothing in this class records it, so the caller
        /// holds the only copy needed for later Instance_ calls and for Instance_Delete.
        /// </summary>
        public virtual int Instance_Create(int model)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_Create", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Instance_Create(model);
        }
        /// <summary>
        /// Forwards both ints in order: instance first, model second. Swapping them still compiles.
        /// </summary>
        public virtual void Instance_ReplaceModel(int instance, int model)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Instance_ReplaceModel", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Instance_ReplaceModel(instance, model);
        }
        /// <summary>
        /// Only a getter exists in this class for the object-space position. The parent-space
        /// position below has both a setter and a getter.
        /// </summary>
        public virtual void Model_Bone_GetObjectSpacePos_OutV3(int model, int boneIndex)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Bone_GetObjectSpacePos_OutV3", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Bone_GetObjectSpacePos_OutV3(model, boneIndex);
        }
        public virtual void Model_Bone_SetParentSpacePos(int model, int boneIndex, float x, float y, float z)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Bone_SetParentSpacePos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Bone_SetParentSpacePos(model, boneIndex, x, y, z);
        }
        public virtual void Model_Bone_GetParentSpacePos_OutV3(int model, int boneIndex)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Bone_GetParentSpacePos_OutV3", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Bone_GetParentSpacePos_OutV3(model, boneIndex);
        }
        /// <summary>
        /// Sends a bone's Y axis as three floats. The values are not normalised in C#, so (0, 2, 0)
        /// arrives at the control as (0, 2, 0).
        /// </summary>
        public virtual void Model_Bone_SetYAxis(int model, int boneIndex, float x, float y, float z)
        {
            if(this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Bone_SetYAxis", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Bone_SetYAxis(model, boneIndex, x, y, z);
        }
    }
}
