/*
 * Exposes model, part, triangle, vertex, bone and shape operations of a hosted ActiveX control as
 * public members of a Windows Forms AxHost subclass. Every member follows one pattern: it checks
 * the ocx field, and if that field is null it throws AxHost.InvalidActiveXStateException naming
 * itself. Otherwise it forwards its arguments unchanged, in the same order, to the ocx member of
 * the same name. Values the control returns are handed back as is, and members declared void
 * return nothing to the caller. No member here keeps state of its own or checks an index, and none
 * needs any call order beyond the ocx field being set.
 */
namespace AxQuareVik
{
    using System.Windows.Forms;

    public partial class AxMELROVEL : AxHost
    {
        /// <summary>
        /// Every member below uses this guard-then-forward shape. The null check runs before the
        /// call, so when ocx is null no argument reaches the control. Being void, this wrapper
        /// yields nothing to its caller through a return value.
        /// </summary>
        public virtual void Model_Bone_GetYAxis_OutV3(int model, int boneIndex)
        {
            // Checking for null here raises a named InvalidActiveXStateException in place of a
            // NullReferenceException from the forwarding line.
            if (ocx == null)
            {
                // The string literal must match the member name by hand, so renaming the method
                // without editing it leaves the exception reporting the old name. MethodInvoke
                // marks the failure as a method call rather than a property get or set.
                throw new AxHost.InvalidActiveXStateException("Model_Bone_GetYAxis_OutV3", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // model and boneIndex pass through unchanged. Any range checking of the index happens,
            // if at all, inside the control and not in this wrapper.
            this.ocx.Model_Bone_GetYAxis_OutV3(model, boneIndex);
        }

        /// <summary>
        /// The three floats travel as single-precision values in x, y, z order, so callers holding
        /// double values must narrow them before the call.
        /// </summary>
        public virtual void Model_Bone_SetZAxis(int model, int boneIndex, float x, float y, float z)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Bone_SetZAxis", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Arguments follow the parameter list exactly. All three components share the type
            // float, so reordering either list would compile and silently send a value to the
            // wrong component.
            this.ocx.Model_Bone_SetZAxis(model, boneIndex, x, y, z);
        }

        /// <summary>
        /// This has the same shape as the Y-axis getter above. It is void, so a caller gets nothing
        /// back from this call's return value.
        /// </summary>
        public virtual void Model_Bone_GetZAxis_OutV3(int model, int boneIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Bone_GetZAxis_OutV3", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Bone_GetZAxis_OutV3(model, boneIndex);
        }

        /// <summary>
        /// Delete and Delete_PreserveOrder below take identical arguments and differ only in which
        /// control member they reach. The wrapper itself adds no difference between them.
        /// </summary>
        public virtual void Model_Bone_Delete(int model, int boneIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Bone_Delete", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Nothing here catches exceptions, so any exception raised by this call propagates to
            // the caller unchanged.
            this.ocx.Model_Bone_Delete(model, boneIndex);
        }

        /// <summary>
        /// Both delete wrappers are virtual, so a derived class can override either one. An
        /// override that does not call base skips the null guard.
        /// </summary>
        public virtual void Model_Bone_Delete_PreserveOrder(int model, int boneIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Bone_Delete_PreserveOrder", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Bone_Delete_PreserveOrder(model, boneIndex);
        }

        /// <summary>
        /// A single vertex is addressed through four ints (model, partIndex, triangleIndex and
        /// verticeIndex), followed here by four floats. The same four-int address recurs in every
        /// Model_Part_Vertice member.
        /// </summary>
        public virtual void Model_Part_Vertice_SetBoneData(int model, int partIndex, int triangleIndex, int verticeIndex, float x, float y, float z
            , float w)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_Vertice_SetBoneData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // All eight arguments go through in declared order. The line break before w is layout
            // only and does not change the call.
            this.ocx.Model_Part_Vertice_SetBoneData(model, partIndex, triangleIndex, verticeIndex, x, y, z
                , w);
        }

        /// <summary>
        /// This is the counterpart of the setter above: it takes the same four-int address but no
        /// values. It is void, so no value is returned by this wrapper.
        /// </summary>
        public virtual void Model_Part_Vertice_GetBoneData_OutV4(int model, int partIndex, int triangleIndex, int verticeIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_Vertice_GetBoneData_OutV4", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_Vertice_GetBoneData_OutV4(model, partIndex, triangleIndex, verticeIndex);
        }

        /// <summary>
        /// The control's float is returned unchanged. The wrapper neither caches nor recomputes it,
        /// so two calls can differ if the model changes in between.
        /// </summary>
        public virtual float Model_GetBoundingSphereRadius(int model)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_GetBoundingSphereRadius", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_GetBoundingSphereRadius(model);
        }

        /// <summary>
        /// The get and set members for the bound multiplier form a plain pair. A value passed to
        /// Model_SetBoundMultiplier goes to the control untouched, and this getter hands back
        /// whatever the control reports.
        /// </summary>
        public virtual float Model_GetBoundMultiplier(int model)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_GetBoundMultiplier", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_GetBoundMultiplier(model);
        }

        /// <summary>
        /// multiplier is not checked here, so zero, negative or NaN floats are forwarded exactly as
        /// given.
        /// </summary>
        public virtual void Model_SetBoundMultiplier(int model, float multiplier)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_SetBoundMultiplier", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_SetBoundMultiplier(model, multiplier);
        }

        /// <summary>
        /// The minimum and maximum box getters are both void and take only the model handle.
        /// </summary>
        public virtual void Model_GetBoundingBoxMinimum_OutV3(int model)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_GetBoundingBoxMinimum_OutV3", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_GetBoundingBoxMinimum_OutV3(model);
        }

        public virtual void Model_GetBoundingBoxMaximum_OutV3(int model)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_GetBoundingBoxMaximum_OutV3", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_GetBoundingBoxMaximum_OutV3(model);
        }

        /// <summary>
        /// Three floats per bone are forwarded to the control here. The getter below takes the same
        /// model and boneIndex and no values.
        /// </summary>
        public virtual void Model_Bone_SetUserData(int model, int boneIndex, float x, float y, float z)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Bone_SetUserData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Bone_SetUserData(model, boneIndex, x, y, z);
        }

        public virtual void Model_Bone_GetUserData_OutV3(int model, int boneIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Bone_GetUserData_OutV3", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Bone_GetUserData_OutV3(model, boneIndex);
        }

        /// <summary>
        /// The control's int is returned as is. shapeType is forwarded without being checked
        /// against any set of values.
        /// </summary>
        public virtual int Model_Shape_Create_InSB(int model, int shapeType)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_Create_InSB", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_Shape_Create_InSB(model, shapeType);
        }

        /// <summary>
        /// Only model and shapeIndex are passed. The name itself neither enters nor leaves through
        /// this wrapper's parameters or return value.
        /// </summary>
        public virtual void Model_Shape_GetName_OutSB(int model, int shapeIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_GetName_OutSB", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_GetName_OutSB(model, shapeIndex);
        }

        /// <summary>
        /// Like the getter above, this setter passes no name argument: only model and shapeIndex
        /// reach the control.
        /// </summary>
        public virtual void Model_Shape_SetName_InSB(int model, int shapeIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_SetName_InSB", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_SetName_InSB(model, shapeIndex);
        }

        /// <summary>
        /// Shape deletion mirrors the bone pair: Model_Shape_Delete and
        /// Model_Shape_Delete_PreserveOrder share their arguments and reach different control
        /// members.
        /// </summary>
        public virtual void Model_Shape_Delete(int model, int shapeIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_Delete", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_Delete(model, shapeIndex);
        }

        public virtual void Model_Shape_Delete_PreserveOrder(int model, int shapeIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_Delete_PreserveOrder", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_Delete_PreserveOrder(model, shapeIndex);
        }

        /// <summary>
        /// The count comes from the control and is passed back unchanged. The wrapper keeps no
        /// copy, so each call asks the control afresh.
        /// </summary>
        public virtual int Model_GetNumberOfShapes(int model)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_GetNumberOfShapes", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_GetNumberOfShapes(model);
        }

        /// <summary>
        /// This position setter and its getter below share model and shapeIndex. The setter adds x,
        /// y, z in that order.
        /// </summary>
        public virtual void Model_Shape_SetPos(int model, int shapeIndex, float x, float y, float z)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_SetPos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_SetPos(model, shapeIndex, x, y, z);
        }

        public virtual void Model_Shape_GetPos_OutV3(int model, int shapeIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_GetPos_OutV3", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_GetPos_OutV3(model, shapeIndex);
        }

        /// <summary>
        /// The shape X-axis setter uses the same three-float layout as Model_Bone_SetZAxis.
        /// </summary>
        public virtual void Model_Shape_SetXAxis(int model, int shapeIndex, float x, float y, float z)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_SetXAxis", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_SetXAxis(model, shapeIndex, x, y, z);
        }

        public virtual void Model_Shape_GetXAxis_OutV3(int model, int shapeIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Shape_GetXAxis_OutV3", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Shape_GetXAxis_OutV3(model, shapeIndex);
        }

        /// <summary>
        /// The two part indexes go through in the order given. The wrapper does not compare them,
        /// so equal indexes are forwarded like any other pair.
        /// </summary>
        public virtual void Model_Part_SwapRenderingOrder(int model, int partIndexA, int partIndexB)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_SwapRenderingOrder", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_SwapRenderingOrder(model, partIndexA, partIndexB);
        }

        /// <summary>
        /// This uses the same one-call forwarding as the bone and shape deletes. The PreserveOrder
        /// variant that follows takes identical arguments.
        /// </summary>
        public virtual void Model_Part_DeleteTriangle(int model, int partIndex, int triangleIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_DeleteTriangle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_DeleteTriangle(model, partIndex, triangleIndex);
        }

        public virtual void Model_Part_DeleteTriangle_PreserveOrder(int model, int partIndex, int triangleIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_DeleteTriangle_PreserveOrder", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_DeleteTriangle_PreserveOrder(model, partIndex, triangleIndex);
        }

        /// <summary>
        /// Only one partIndex is passed, so both triangle indexes are sent for that same part.
        /// </summary>
        public virtual void Model_Part_SwapTriangleRenderingOrder(int model, int partIndex, int triangleIndexA, int triangleIndexB)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_SwapTriangleRenderingOrder", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_SwapTriangleRenderingOrder(model, partIndex, triangleIndexA, triangleIndexB);
        }

        /// <summary>
        /// Selection is carried as a float, not a bool, in both directions. This setter forwards
        /// any float, and the getter below returns the control's float unchanged.
        /// </summary>
        public virtual void Model_Part_Vertice_SetSelected(int model, int partIndex, int triangleIndex, int verticeIndex, float selected)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_Vertice_SetSelected", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_Vertice_SetSelected(model, partIndex, triangleIndex, verticeIndex, selected);
        }

        public virtual float Model_Part_Vertice_GetSelected(int model, int partIndex, int triangleIndex, int verticeIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_Vertice_GetSelected", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_Part_Vertice_GetSelected(model, partIndex, triangleIndex, verticeIndex);
        }

        /// <summary>
        /// The control's int for the copy is passed back without being checked.
        /// </summary>
        public virtual int Model_CreateCopy(int model)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_CreateCopy", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_CreateCopy(model);
        }

        /// <summary>
        /// The five ints come in two groups: a source model, part and triangle, then a destination
        /// model and part. All five are plain ints, so swapping the groups compiles and the control
        /// receives the destination values in the source positions.
        /// </summary>
        public virtual int Model_Part_Triangle_CreateCopy(int sourceModel, int sourcePartIndex, int sourceTriangleIndex, int destModel, int destPartIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_Triangle_CreateCopy", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_Part_Triangle_CreateCopy(sourceModel, sourcePartIndex, sourceTriangleIndex, destModel, destPartIndex);
        }

        /// <summary>
        /// Model, part and triangle indexes are forwarded unchanged, and the call returns nothing.
        /// </summary>
        public virtual void Model_Part_Triangle_Flip(int model, int partIndex, int triangleIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_Triangle_Flip", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_Triangle_Flip(model, partIndex, triangleIndex);
        }

        /// <summary>
        /// textureChannel and overrideChannel are both ints in adjacent positions, so passing them
        /// swapped compiles and forwards the wrong pairing.
        /// </summary>
        public virtual void Model_Part_SetTextureOverride(int model, int partIndex, int textureChannel, int overrideChannel)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_SetTextureOverride", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_SetTextureOverride(model, partIndex, textureChannel, overrideChannel);
        }

        /// <summary>
        /// The getter takes the channel to read and returns the control's int unchanged.
        /// </summary>
        public virtual int Model_Part_GetTextureOverride(int model, int partIndex, int textureChannel)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_GetTextureOverride", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_Part_GetTextureOverride(model, partIndex, textureChannel);
        }

        /// <summary>
        /// Only the model handle is passed, so no culling name passes through this wrapper's
        /// parameters.
        /// </summary>
        public virtual void Model_SetCullingUsingName_InSB(int model)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_SetCullingUsingName_InSB", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_SetCullingUsingName_InSB(model);
        }

        /// <summary>
        /// Like the other OutSB members this is void, so the name is not returned here.
        /// </summary>
        public virtual void Model_GetCullingName_OutSB(int model)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_GetCullingName_OutSB", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_GetCullingName_OutSB(model);
        }

        /// <summary>
        /// The min and max detail-level setters and getters form two plain pairs on model and
        /// partIndex. The wrapper does not check that the minimum stays at or below the maximum.
        /// </summary>
        public virtual void Model_Part_SetMinDetailLevel(int model, int partIndex, int detailLevel)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_SetMinDetailLevel", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_SetMinDetailLevel(model, partIndex, detailLevel);
        }

        public virtual int Model_Part_GetMinDetailLevel(int model, int partIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_GetMinDetailLevel", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_Part_GetMinDetailLevel(model, partIndex);
        }

        public virtual void Model_Part_SetMaxDetailLevel(int model, int partIndex, int detailLevel)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_SetMaxDetailLevel", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_SetMaxDetailLevel(model, partIndex, detailLevel);
        }

        public virtual int Model_Part_GetMaxDetailLevel(int model, int partIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_GetMaxDetailLevel", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_Part_GetMaxDetailLevel(model, partIndex);
        }

        /// <summary>
        /// sourceModel comes first and destModel second, the same source-then-destination order as
        /// Model_Part_Triangle_CreateCopy.
        /// </summary>
        public virtual void Model_CopyAllParts(int sourceModel, int destModel)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_CopyAllParts", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_CopyAllParts(sourceModel, destModel);
        }

        /// <summary>
        /// The bone count comes from the control and is asked for anew on each call.
        /// </summary>
        public virtual int Model_GetNumberOfBones(int model)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_GetNumberOfBones", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_GetNumberOfBones(model);
        }

        /// <summary>
        /// Only the model handle is passed, and the control's int is returned unchanged.
        /// </summary>
        public virtual int Model_Bone_Create_InSB(int model)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Bone_Create_InSB", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_Bone_Create_InSB(model);
        }

        public virtual void Model_Bone_GetName_OutSB(int model, int boneIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Bone_GetName_OutSB", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Bone_GetName_OutSB(model, boneIndex);
        }

        public virtual void Model_Bone_SetName_InSB(int model, int boneIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Bone_SetName_InSB", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Bone_SetName_InSB(model, boneIndex);
        }

        /// <summary>
        /// The two bone indexes of the same model are forwarded in the order given.
        /// </summary>
        public virtual void Model_Bone_SwapHierarchyOrder(int model, int boneIndexA, int boneIndexB)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Bone_SwapHierarchyOrder", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Bone_SwapHierarchyOrder(model, boneIndexA, boneIndexB);
        }

        /// <summary>
        /// parentIndex is forwarded unchecked, so nothing here stops a bone index from being passed
        /// as its own parent.
        /// </summary>
        public virtual void Model_Bone_SetParentIndex(int model, int boneIndex, int parentIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Bone_SetParentIndex", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Bone_SetParentIndex(model, boneIndex, parentIndex);
        }

        public virtual int Model_Bone_GetParentIndex(int model, int boneIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Bone_GetParentIndex", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_Bone_GetParentIndex(model, boneIndex);
        }

        /// <summary>
        /// length passes through as given, with no sign or range check in the wrapper.
        /// </summary>
        public virtual void Model_Bone_SetLength(int model, int boneIndex, float length)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Bone_SetLength", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Bone_SetLength(model, boneIndex, length);
        }

        public virtual float Model_Bone_GetLength(int model, int boneIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Bone_GetLength", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_Bone_GetLength(model, boneIndex);
        }

        /// <summary>
        /// This object-space position setter uses the same x, y, z layout as the other three-float
        /// setters.
        /// </summary>
        public virtual void Model_Bone_SetObjectSpacePos(int model, int boneIndex, float x, float y, float z)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Bone_SetObjectSpacePos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Bone_SetObjectSpacePos(model, boneIndex, x, y, z);
        }

        /// <summary>
        /// The part count is read fresh from the control on each call.
        /// </summary>
        public virtual int Model_GetNumberOfParts(int model)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_GetNumberOfParts", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_GetNumberOfParts(model);
        }

        public virtual void Model_Part_GetName_OutSB(int model, int partIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_GetName_OutSB", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_GetName_OutSB(model, partIndex);
        }

        public virtual void Model_Part_SetName_InSB(int model, int partIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_SetName_InSB", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_SetName_InSB(model, partIndex);
        }

        /// <summary>
        /// The control's int for the inserted triangle is returned unchanged. partIndex selects the
        /// part within the model.
        /// </summary>
        public virtual int Model_Part_InsertTriangle(int model, int partIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_InsertTriangle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_Part_InsertTriangle(model, partIndex);
        }

        /// <summary>
        /// This count covers one part only and uses the same model and partIndex pair as the insert
        /// above.
        /// </summary>
        public virtual int Model_Part_GetTriangleCount(int model, int partIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_GetTriangleCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_Part_GetTriangleCount(model, partIndex);
        }

        /// <summary>
        /// The vertex setters from here through SetB share the four-int address; only the trailing
        /// values differ.
        /// </summary>
        public virtual void Model_Part_Vertice_SetPos(int model, int partIndex, int triangleIndex, int verticeIndex, float x, float y, float z)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_Vertice_SetPos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_Vertice_SetPos(model, partIndex, triangleIndex, verticeIndex, x, y, z);
        }

        /// <summary>
        /// The two coordinate pairs go in u1, v1, u2, v2 order. The getter for them is the
        /// GetTexCoord member below.
        /// </summary>
        public virtual void Model_Part_Vertice_SetTexCoord(int model, int partIndex, int triangleIndex, int verticeIndex, float u1, float v1, float u2, float v2)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_Vertice_SetTexCoord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_Vertice_SetTexCoord(model, partIndex, triangleIndex, verticeIndex, u1, v1, u2, v2);
        }

        /// <summary>
        /// Colour components go in red, green, blue, alpha order. The wrapper does not clamp them
        /// to any range.
        /// </summary>
        public virtual void Model_Part_Vertice_SetColor(int model, int partIndex, int triangleIndex, int verticeIndex, float red, float green, float blue, float alpha)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_Vertice_SetColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_Vertice_SetColor(model, partIndex, triangleIndex, verticeIndex, red, green, blue, alpha);
        }

        public virtual void Model_Part_Vertice_SetNormal(int model, int partIndex, int triangleIndex, int verticeIndex, float x, float y, float z)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_Vertice_SetNormal", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_Vertice_SetNormal(model, partIndex, triangleIndex, verticeIndex, x, y, z);
        }

        /// <summary>
        /// SetA and SetB each take four floats after the vertex address and reach separate control
        /// members. Their getters are the GetA and GetB members below.
        /// </summary>
        public virtual void Model_Part_Vertice_SetA(int model, int partIndex, int triangleIndex, int verticeIndex, float x, float y, float z, float w)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_Vertice_SetA", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_Vertice_SetA(model, partIndex, triangleIndex, verticeIndex, x, y, z
                , w);
        }

        public virtual void Model_Part_Vertice_SetB(int model, int partIndex, int triangleIndex, int verticeIndex, float x, float y, float z, float w)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_Vertice_SetB", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_Vertice_SetB(model, partIndex, triangleIndex, verticeIndex, x, y, z
                , w);
        }

        /// <summary>
        /// The getters from here through GetB take only the four-int vertex address and are void.
        /// </summary>
        public virtual void Model_Part_Vertice_GetPos_OutV3(int model, int partIndex, int triangleIndex, int verticeIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_Vertice_GetPos_OutV3", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_Vertice_GetPos_OutV3(model, partIndex, triangleIndex, verticeIndex);
        }

        public virtual void Model_Part_Vertice_GetTexCoord_OutV4(int model, int partIndex, int triangleIndex, int verticeIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_Vertice_GetTexCoord_OutV4", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_Vertice_GetTexCoord_OutV4(model, partIndex, triangleIndex, verticeIndex);
        }

        public virtual void Model_Part_Vertice_GetColor_OutV4(int model, int partIndex, int triangleIndex, int verticeIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_Vertice_GetColor_OutV4", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_Vertice_GetColor_OutV4(model, partIndex, triangleIndex, verticeIndex);
        }

        public virtual void Model_Part_Vertice_GetNormal_OutV3(int model, int partIndex, int triangleIndex, int verticeIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_Vertice_GetNormal_OutV3", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_Vertice_GetNormal_OutV3(model, partIndex, triangleIndex, verticeIndex);
        }

        public virtual void Model_Part_Vertice_GetA_OutV4(int model, int partIndex, int triangleIndex, int verticeIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_Vertice_GetA_OutV4", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_Vertice_GetA_OutV4(model, partIndex, triangleIndex, verticeIndex);
        }

        public virtual void Model_Part_Vertice_GetB_OutV4(int model, int partIndex, int triangleIndex, int verticeIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_Vertice_GetB_OutV4", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Model_Part_Vertice_GetB_OutV4(model, partIndex, triangleIndex, verticeIndex);
        }

        /// <summary>
        /// This is the only member here with no parameters. The control's int result is returned
        /// unchanged.
        /// </summary>
        public virtual int Model_LoadFromFile_InSB()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_LoadFromFile_InSB", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_LoadFromFile_InSB();
        }

        /// <summary>
        /// Only the model handle is passed, and the control's int is returned as is. The wrapper
        /// does not interpret it as success or failure.
        /// </summary>
        public virtual int Model_SaveToFile_InSB(int model)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_SaveToFile_InSB", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Model_SaveToFile_InSB(model);
        }

        /// <summary>
        /// model, partIndex and textureChannel are passed, but no texture name goes through the
        /// parameters.
        /// </summary>
        public virtual void Model_Part_SetTexture_ByName_InSB(int model, int partIndex, int textureChannel)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Model_Part_SetTexture_ByName_InSB", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Like every other forward in this class, this call sits after the null guard, so the
            // control is never called through a null ocx reference.
            this.ocx.Model_Part_SetTexture_ByName_InSB(model, partIndex, textureChannel);
        }
    }
}
