/*
 * Exposes the hosted control's rigid-body, constraint, bone-frame, drawing, whole-simulation and
 * sound-buffer operations on a Windows Forms AxHost. Each one is a virtual method that passes its
 * arguments unchanged to the ActiveX interface held in ocx and returns that interface's result.
 * Every method first checks ocx and throws InvalidActiveXStateException if it is null, so the
 * hosted control must be attached before any of these is called. Bodies, constraints, shapes,
 * surfaces and buffers travel as int values: the Create methods return them and the other methods
 * take them back. Flags and Is... results are int too, and no method here converts them to bool.
 */
namespace AxQuareVik
{
    public partial class AxMELROVEL : System.Windows.Forms.AxHost
    {
        /// <summary>
        /// Forwards the rigid-body int and returns void, so no vector reaches the caller through
        /// this method's return value.
        /// </summary>
        public virtual void RigidBody_GetPosition_OutV3(int rigidBody)
        {
            // ocx is the interface to the hosted ActiveX control. Without this check, a null ocx
            // would fail on the call below with a NullReferenceException instead of the more
            // specific state error.
            if ((this.ocx == null))
            {
                // The string passed is this method's own name, so the exception shows which
                // wrapper was called while ocx was null. MethodInvoke marks the failed access as a
                // method call rather than a property get or set.
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetPosition_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RigidBody_GetPosition_OutV3(rigidBody);
        }
        
        /// <summary>
        /// index and newValue are passed as given. The wrapper checks neither the index range nor
        /// whether rigidBody came from a RigidBody_Create method, so those rules are left to the
        /// control.
        /// </summary>
        public virtual void RigidBody_SetUserData(int rigidBody, int index, int newValue)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_SetUserData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RigidBody_SetUserData(rigidBody, index, newValue);
        }
        
        /// <summary>
        /// Reads by the same rigidBody and index pair that RigidBody_SetUserData takes. The int
        /// comes straight from the control, and no default for an unset slot is added here.
        /// </summary>
        public virtual int RigidBody_GetUserData(int rigidBody, int index)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetUserData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RigidBody_GetUserData(rigidBody, index);
        }
        
        /// <summary>
        /// The float goes through unclamped. For example, 1.5f reaches the control as 1.5, and any
        /// range rule is applied, if at all, on the control's side.
        /// </summary>
        public virtual void RigidBody_SetRestitution(int rigidBody, float restitution)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_SetRestitution", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RigidBody_SetRestitution(rigidBody, restitution);
        }
        
        /// <summary>
        /// Counterpart of RigidBody_SetRestitution; the float is returned exactly as the control
        /// gives it.
        /// </summary>
        public virtual float RigidBody_GetRestitution(int rigidBody)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetRestitution", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RigidBody_GetRestitution(rigidBody);
        }
        
        /// <summary>
        /// The segment goes in as two points, start then end, each split into X, Y and Z floats,
        /// followed by the rigid-body int. Only the control's int comes back; no vector is returned
        /// by this method.
        /// </summary>
        public virtual int RigidBody_GetFirstIntersection_Out2V3(float start_X, float start_Y, float start_Z, float end_X, float end_Y, float end_Z, int rigidBody)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetFirstIntersection_Out2V3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // There are seven arguments in a fixed order. Because the six coordinates are all
            // plain floats, the compiler cannot catch a start and end triple given in swapped
            // order.
            return this.ocx.RigidBody_GetFirstIntersection_Out2V3(start_X, start_Y, start_Z, end_X, end_Y, end_Z, rigidBody);
        }
        
        /// <summary>
        /// Returns the enabled state as an int, exactly as the control reports it; the wrapper does
        /// not normalise it to 0 or 1.
        /// </summary>
        public virtual int Constraint_IsEnabled(int constraint)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Constraint_IsEnabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Constraint_IsEnabled(constraint);
        }
        
        /// <summary>
        /// enabled is an int flag forwarded unchanged, so a caller holding a bool must convert it
        /// first.
        /// </summary>
        public virtual void Constraint_Hinge_Motor_Enable(int constraint, int enabled)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Constraint_Hinge_Motor_Enable", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Constraint_Hinge_Motor_Enable(constraint, enabled);
        }
        
        /// <summary>
        /// Int result, not normalised, matching the int that Constraint_Hinge_Motor_Enable takes.
        /// </summary>
        public virtual int Constraint_Hinge_Motor_IsEnabled(int constraint)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Constraint_Hinge_Motor_IsEnabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Constraint_Hinge_Motor_IsEnabled(constraint);
        }
        
        /// <summary>
        /// Sets the flag and both motor values in one call. For example, (c, 1, 2.5f, 10f) reaches
        /// the control as (c, 1, 2.5, 10); this wrapper does not clamp targetVelocity or
        /// maxImpulse.
        /// </summary>
        public virtual void Constraint_Hinge_Motor_Control(int constraint, int enabled, float targetVelocity, float maxImpulse)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Constraint_Hinge_Motor_Control", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Constraint_Hinge_Motor_Control(constraint, enabled, targetVelocity, maxImpulse);
        }
        
        /// <summary>
        /// Returns the control's int unchanged. It can be compared with the ints returned by the
        /// RigidBody_Create methods to find the body.
        /// </summary>
        public virtual int Constraint_GetRigidBodyA(int constraint)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Constraint_GetRigidBodyA", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Constraint_GetRigidBodyA(constraint);
        }
        
        /// <summary>
        /// Same as Constraint_GetRigidBodyA but for the B side. The value is returned unchanged,
        /// including for constraints made with a single body.
        /// </summary>
        public virtual int Constraint_GetRigidBodyB(int constraint)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Constraint_GetRigidBodyB", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Constraint_GetRigidBodyB(constraint);
        }
        
        /// <summary>
        /// Takes an int returned by RigidBody_Create_Static or RigidBody_Create_Dynamic. The
        /// wrapper keeps no list of bodies or of the constraints that refer to them, so deletion
        /// order is up to the caller and the control.
        /// </summary>
        public virtual void RigidBody_Delete(int rigidBody)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_Delete", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RigidBody_Delete(rigidBody);
        }
        
        /// <summary>
        /// Takes a collision-shape int, a position and two axis vectors, but no mass, unlike
        /// RigidBody_Create_Dynamic. Returns the control's int, which the other RigidBody methods
        /// accept as rigidBody.
        /// </summary>
        public virtual int RigidBody_Create_Static(int collisionShape, float pos_X, float pos_Y, float pos_Z, float xAxis_X, float xAxis_Y, float xAxis_Z, float yAxis_X, float yAxis_Y, float yAxis_Z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_Create_Static", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RigidBody_Create_Static(collisionShape, pos_X, pos_Y, pos_Z, xAxis_X, xAxis_Y, xAxis_Z, yAxis_X, yAxis_Y, yAxis_Z);
        }
        
        /// <summary>
        /// Same layout as RigidBody_Create_Static, with mass inserted after collisionShape, so
        /// every later argument moves one place. Reusing the static call's argument list
        /// positionally would put pos_X into mass.
        /// </summary>
        public virtual int RigidBody_Create_Dynamic(int collisionShape, float mass, float pos_X, float pos_Y, float pos_Z, float xAxis_X, float xAxis_Y, float xAxis_Z, float yAxis_X, float yAxis_Y, float yAxis_Z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_Create_Dynamic", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RigidBody_Create_Dynamic(collisionShape, mass, pos_X, pos_Y, pos_Z, xAxis_X, xAxis_Y, xAxis_Z, yAxis_X, yAxis_Y, yAxis_Z);
        }
        
        /// <summary>
        /// Returns void, so no matrix reaches the caller through the return value.
        /// </summary>
        public virtual void RigidBody_GetTransformation_OutM4(int rigidBody)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetTransformation_OutM4", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RigidBody_GetTransformation_OutM4(rigidBody);
        }
        
        /// <summary>
        /// Uses the position, x-axis and y-axis layout of RigidBody_Create_Static, without the
        /// shape. No third axis is passed, and the wrapper neither normalises nor orthogonalises
        /// the two axes it forwards.
        /// </summary>
        public virtual void RigidBody_SetTransformation(int rigidBody, float pos_X, float pos_Y, float pos_Z, float xAxis_X, float xAxis_Y, float xAxis_Z, float yAxis_X, float yAxis_Y, float yAxis_Z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_SetTransformation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RigidBody_SetTransformation(rigidBody, pos_X, pos_Y, pos_Z, xAxis_X, xAxis_Y, xAxis_Z, yAxis_X, yAxis_Y, yAxis_Z);
        }
        
        /// <summary>
        /// The parameter is spelled linearTreshold; its value is forwarded unchanged, with no range
        /// check.
        /// </summary>
        public virtual void RigidBody_SetLinearSleepingThreshold(int rigidBody, float linearTreshold)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_SetLinearSleepingThreshold", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RigidBody_SetLinearSleepingThreshold(rigidBody, linearTreshold);
        }
        
        /// <summary>
        /// Angular counterpart of the linear setter; angularTreshold is forwarded unchanged.
        /// </summary>
        public virtual void RigidBody_SetAngularSleepingThreshold(int rigidBody, float angularTreshold)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_SetAngularSleepingThreshold", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RigidBody_SetAngularSleepingThreshold(rigidBody, angularTreshold);
        }
        
        /// <summary>
        /// Returns the linear threshold float exactly as the control reports it.
        /// </summary>
        public virtual float RigidBody_GetLinearSleepingThreshold(int rigidBody)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetLinearSleepingThreshold", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RigidBody_GetLinearSleepingThreshold(rigidBody);
        }
        
        /// <summary>
        /// Returns the angular threshold float exactly as the control reports it.
        /// </summary>
        public virtual float RigidBody_GetAngularSleepingThreshold(int rigidBody)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetAngularSleepingThreshold", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RigidBody_GetAngularSleepingThreshold(rigidBody);
        }
        
        /// <summary>
        /// Returns the activation state as a raw int. This class defines no named values for it.
        /// </summary>
        public virtual int RigidBody_GetActivationState(int rigidBody)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetActivationState", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RigidBody_GetActivationState(rigidBody);
        }
        
        /// <summary>
        /// Returns void, like RigidBody_GetBoundingBoxMaximum_OutV3; neither call gives a vector
        /// back through its return value.
        /// </summary>
        public virtual void RigidBody_GetBoundingBoxMinimum_OutV3(int rigidBody)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetBoundingBoxMinimum_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RigidBody_GetBoundingBoxMinimum_OutV3(rigidBody);
        }
        
        /// <summary>
        /// Takes the same single rigid-body int as the minimum call and forwards nothing else.
        /// </summary>
        public virtual void RigidBody_GetBoundingBoxMaximum_OutV3(int rigidBody)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetBoundingBoxMaximum_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RigidBody_GetBoundingBoxMaximum_OutV3(rigidBody);
        }
        
        /// <summary>
        /// acc_X, acc_Y and acc_Z are forwarded as given. The wrapper does not check that rigidBody
        /// came from RigidBody_Create_Dynamic rather than the static variant.
        /// </summary>
        public virtual void RigidBody_Dynamic_ApplyForce_Linear(int rigidBody, float acc_X, float acc_Y, float acc_Z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_Dynamic_ApplyForce_Linear", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RigidBody_Dynamic_ApplyForce_Linear(rigidBody, acc_X, acc_Y, acc_Z);
        }
        
        /// <summary>
        /// Same argument shape as the linear force call; only the target method on ocx differs.
        /// </summary>
        public virtual void RigidBody_Dynamic_ApplyForce_Angular(int rigidBody, float acc_X, float acc_Y, float acc_Z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_Dynamic_ApplyForce_Angular", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RigidBody_Dynamic_ApplyForce_Angular(rigidBody, acc_X, acc_Y, acc_Z);
        }
        
        /// <summary>
        /// The first float triple is the acc vector and the second is the pos point. Both are plain
        /// floats, so a swapped order compiles and is forwarded without complaint.
        /// </summary>
        public virtual void RigidBody_Dynamic_ApplyForce_Point(int rigidBody, float acc_X, float acc_Y, float acc_Z, float pos_X, float pos_Y, float pos_Z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_Dynamic_ApplyForce_Point", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RigidBody_Dynamic_ApplyForce_Point(rigidBody, acc_X, acc_Y, acc_Z, pos_X, pos_Y, pos_Z);
        }
        
        /// <summary>
        /// Takes a vel vector instead of the acc vector of RigidBody_Dynamic_ApplyForce_Linear,
        /// with the same four-argument shape.
        /// </summary>
        public virtual void RigidBody_Dynamic_ApplyImpulse_Linear(int rigidBody, float vel_X, float vel_Y, float vel_Z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_Dynamic_ApplyImpulse_Linear", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RigidBody_Dynamic_ApplyImpulse_Linear(rigidBody, vel_X, vel_Y, vel_Z);
        }
        
        /// <summary>
        /// Angular impulse with the same shape as the linear one; the values are forwarded
        /// unchanged.
        /// </summary>
        public virtual void RigidBody_Dynamic_ApplyImpulse_Angular(int rigidBody, float vel_X, float vel_Y, float vel_Z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_Dynamic_ApplyImpulse_Angular", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RigidBody_Dynamic_ApplyImpulse_Angular(rigidBody, vel_X, vel_Y, vel_Z);
        }
        
        /// <summary>
        /// As with RigidBody_Dynamic_ApplyForce_Point, the vector comes first and the position
        /// second, and the order is not checked here.
        /// </summary>
        public virtual void RigidBody_Dynamic_ApplyImpulse_Point(int rigidBody, float vel_X, float vel_Y, float vel_Z, float pos_X, float pos_Y, float pos_Z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_Dynamic_ApplyImpulse_Point", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RigidBody_Dynamic_ApplyImpulse_Point(rigidBody, vel_X, vel_Y, vel_Z, pos_X, pos_Y, pos_Z);
        }
        
        /// <summary>
        /// linearDamping is forwarded unclamped. For example, a negative value reaches the control
        /// as given.
        /// </summary>
        public virtual void RigidBody_SetLinearDamping(int rigidBody, float linearDamping)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_SetLinearDamping", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RigidBody_SetLinearDamping(rigidBody, linearDamping);
        }
        
        /// <summary>
        /// angularDamping is forwarded unclamped, like the linear setter.
        /// </summary>
        public virtual void RigidBody_SetAngularDamping(int rigidBody, float angularDamping)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_SetAngularDamping", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RigidBody_SetAngularDamping(rigidBody, angularDamping);
        }
        
        /// <summary>
        /// Reads back the linear damping float unchanged.
        /// </summary>
        public virtual float RigidBody_GetLinearDamping(int rigidBody)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetLinearDamping", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RigidBody_GetLinearDamping(rigidBody);
        }
        
        /// <summary>
        /// Reads back the angular damping float unchanged.
        /// </summary>
        public virtual float RigidBody_GetAngularDamping(int rigidBody)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetAngularDamping", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RigidBody_GetAngularDamping(rigidBody);
        }
        
        /// <summary>
        /// A bone is addressed by the pair of boneFrame and boneIndex, which every BoneFrame method
        /// here takes in that order. x, y and z follow as loose floats.
        /// </summary>
        public virtual void BoneFrame_SetPosition(int boneFrame, int boneIndex, float x, float y, float z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BoneFrame_SetPosition", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.BoneFrame_SetPosition(boneFrame, boneIndex, x, y, z);
        }
        
        /// <summary>
        /// Returns void; no axis vector comes back through the return value.
        /// </summary>
        public virtual void BoneFrame_GetYAxis_OutV3(int boneFrame, int boneIndex)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BoneFrame_GetYAxis_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.BoneFrame_GetYAxis_OutV3(boneFrame, boneIndex);
        }
        
        /// <summary>
        /// Forwards the three floats as given, without normalising them; the Z-axis setter is not
        /// called here.
        /// </summary>
        public virtual void BoneFrame_SetYAxis(int boneFrame, int boneIndex, float x, float y, float z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BoneFrame_SetYAxis", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.BoneFrame_SetYAxis(boneFrame, boneIndex, x, y, z);
        }
        
        /// <summary>
        /// Same boneFrame and boneIndex addressing as BoneFrame_GetYAxis_OutV3, also returning
        /// void.
        /// </summary>
        public virtual void BoneFrame_GetZAxis_OutV3(int boneFrame, int boneIndex)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BoneFrame_GetZAxis_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.BoneFrame_GetZAxis_OutV3(boneFrame, boneIndex);
        }
        
        /// <summary>
        /// Forwards x, y and z unchanged. The wrapper keeps no relation between the Y and Z axes of
        /// the same bone.
        /// </summary>
        public virtual void BoneFrame_SetZAxis(int boneFrame, int boneIndex, float x, float y, float z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BoneFrame_SetZAxis", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.BoneFrame_SetZAxis(boneFrame, boneIndex, x, y, z);
        }
        
        /// <summary>
        /// Returns void, unlike RigidBody_GetUserData, which returns an int.
        /// </summary>
        public virtual void BoneFrame_GetUserData_OutV3(int boneFrame, int boneIndex)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BoneFrame_GetUserData_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.BoneFrame_GetUserData_OutV3(boneFrame, boneIndex);
        }
        
        /// <summary>
        /// Unlike RigidBody_SetUserData, which takes an int index and one int, this takes three
        /// floats per bone.
        /// </summary>
        public virtual void BoneFrame_SetUserData(int boneFrame, int boneIndex, float x, float y, float z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BoneFrame_SetUserData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.BoneFrame_SetUserData(boneFrame, boneIndex, x, y, z);
        }
        
        /// <summary>
        /// The quad goes in as a 2D centre plus two 2D axis vectors, between the output surface and
        /// shader ints and the filterType int. For example, centre (0,0), xAxis (1,0) and yAxis
        /// (0,1) are passed as 0, 0, 1, 0, 0, 1 in that order.
        /// </summary>
        public virtual void Draw_RenderQuad(int outputSurface, int drawShader, float center_X, float center_Y, float xAxis_X, float xAxis_Y, float yAxis_X, float yAxis_Y, int filterType)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Draw_RenderQuad", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Draw_RenderQuad(outputSurface, drawShader, center_X, center_Y, xAxis_X, xAxis_Y, yAxis_X, yAxis_Y, filterType);
        }
        
        /// <summary>
        /// index selects an input slot and the second int is a surface or texture. Neither a shader
        /// nor an output surface is given here, unlike Draw_RenderQuad.
        /// </summary>
        public virtual void Draw_GiveInputSurface(int index, int drawSurfaceOrTexture)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Draw_GiveInputSurface", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Draw_GiveInputSurface(index, drawSurfaceOrTexture);
        }
        
        /// <summary>
        /// Four floats go to the slot named by index, forwarded unchanged.
        /// </summary>
        public virtual void Draw_GiveInputVector(int index, float x, float y, float z, float w)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Draw_GiveInputVector", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Draw_GiveInputVector(index, x, y, z, w);
        }
        
        /// <summary>
        /// Takes no index, unlike the surface and vector inputs. r, g, b and a are forwarded
        /// without clamping.
        /// </summary>
        public virtual void Draw_GiveInputColor(float r, float g, float b, float a)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Draw_GiveInputColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Draw_GiveInputColor(r, g, b, a);
        }
        
        /// <summary>
        /// The order is minU, maxU, minV, maxV: both U bounds come first, not min then max pairs.
        /// Swapping them still compiles.
        /// </summary>
        public virtual void Draw_GiveInputSourceRectangleUV1(float minU, float maxU, float minV, float maxV)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Draw_GiveInputSourceRectangleUV1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Draw_GiveInputSourceRectangleUV1(minU, maxU, minV, maxV);
        }
        
        /// <summary>
        /// Same four-float order as the UV1 call; only the target method on ocx differs.
        /// </summary>
        public virtual void Draw_GiveInputSourceRectangleUV2(float minU, float maxU, float minV, float maxV)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Draw_GiveInputSourceRectangleUV2", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Draw_GiveInputSourceRectangleUV2(minU, maxU, minV, maxV);
        }
        
        /// <summary>
        /// timeStep is forwarded once. There is no loop or subdivision here, so each call makes
        /// exactly one request to the control.
        /// </summary>
        public virtual void Physics_Step(float timeStep)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Physics_Step", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Physics_Step(timeStep);
        }
        
        /// <summary>
        /// Gravity is given as three loose floats and forwarded unchanged.
        /// </summary>
        public virtual void Physics_SetGravity(float x, float y, float z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Physics_SetGravity", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Physics_SetGravity(x, y, z);
        }
        
        /// <summary>
        /// Takes no arguments and returns void, so the gravity vector is not returned through this
        /// method.
        /// </summary>
        public virtual void Physics_GetGravity_OutV3()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Physics_GetGravity_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Physics_GetGravity_OutV3();
        }
        
        /// <summary>
        /// newValue is forwarded without any range check.
        /// </summary>
        public virtual void Physics_SetDebugDrawRadius(float newValue)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Physics_SetDebugDrawRadius", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Physics_SetDebugDrawRadius(newValue);
        }
        
        /// <summary>
        /// Returns the radius float as the control reports it.
        /// </summary>
        public virtual float Physics_GetDebugDrawRadius()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Physics_GetDebugDrawRadius", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Physics_GetDebugDrawRadius();
        }
        
        /// <summary>
        /// Takes no arguments and returns nothing; all work happens in the control.
        /// </summary>
        public virtual void Physics_LetInstancesFollowRigidBodies()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Physics_LetInstancesFollowRigidBodies", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Physics_LetInstancesFollowRigidBodies();
        }
        
        /// <summary>
        /// Same as the uninterpolated call, but with a timeOffset float forwarded unchanged.
        /// </summary>
        public virtual void Physics_LetInstancesFollowRigidBodies_Interpolated(float timeOffset)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Physics_LetInstancesFollowRigidBodies_Interpolated", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Physics_LetInstancesFollowRigidBodies_Interpolated(timeOffset);
        }
        
        /// <summary>
        /// The flag is an int rather than a bool, and the result is the control's int, returned
        /// unchanged.
        /// </summary>
        public virtual int Physics_GetAllContactsFromLastStep_OutCB(int includeContactsFromSleepingBodies)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Physics_GetAllContactsFromLastStep_OutCB", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Physics_GetAllContactsFromLastStep_OutCB(includeContactsFromSleepingBodies);
        }
        
        /// <summary>
        /// Same flag and int result as Physics_GetAllContactsFromLastStep_OutCB; only the target
        /// method on ocx differs.
        /// </summary>
        public virtual int Physics_GetAllPairSumContactsFromLastStep_OutCB(int includeContactsFromSleepingBodies)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Physics_GetAllPairSumContactsFromLastStep_OutCB", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Physics_GetAllPairSumContactsFromLastStep_OutCB(includeContactsFromSleepingBodies);
        }
        
        /// <summary>
        /// Takes an int from a Constraint_Create method. This class keeps no record of it, so a
        /// later call with the same int is forwarded just the same.
        /// </summary>
        public virtual void Constraint_Delete(int constraint)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Constraint_Delete", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Constraint_Delete(constraint);
        }
        
        /// <summary>
        /// One-body form: a rigid-body int and one point. Returns the control's int, which the
        /// other Constraint methods take as constraint.
        /// </summary>
        public virtual int Constraint_Create_PointToPoint_1(int rigidBody, float point_X, float point_Y, float point_Z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Constraint_Create_PointToPoint_1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Constraint_Create_PointToPoint_1(rigidBody, point_X, point_Y, point_Z);
        }
        
        /// <summary>
        /// Bodies come first, then point A, then point B, so the eight arguments follow the order A
        /// then B throughout.
        /// </summary>
        public virtual int Constraint_Create_PointToPoint_2(int rigidBodyA, int rigidBodyB, float pointA_X, float pointA_Y, float pointA_Z, float pointB_X, float pointB_Y, float pointB_Z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Constraint_Create_PointToPoint_2", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Constraint_Create_PointToPoint_2(rigidBodyA, rigidBodyB, pointA_X, pointA_Y, pointA_Z, pointB_X, pointB_Y, pointB_Z);
        }
        
        /// <summary>
        /// One-body hinge: a pivot triple, then an axis triple, forwarded in that order.
        /// </summary>
        public virtual int Constraint_Create_Hinge_1(int rigidBody, float pivot_X, float pivot_Y, float pivot_Z, float axis_X, float axis_Y, float axis_Z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Constraint_Create_Hinge_1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Constraint_Create_Hinge_1(rigidBody, pivot_X, pivot_Y, pivot_Z, axis_X, axis_Y, axis_Z);
        }
        
        /// <summary>
        /// The fourteen arguments are grouped by kind, not by body: both pivots first, then both
        /// axes. Putting pivotA and axisA next to each other would shift every later float.
        /// </summary>
        public virtual int Constraint_Create_Hinge_2(int rigidBodyA, int rigidBodyB, float pivotA_X, float pivotA_Y, float pivotA_Z, float pivotB_X, float pivotB_Y, float pivotB_Z, float axisA_X, float axisA_Y, float axisA_Z, float axisB_X, float axisB_Y, float axisB_Z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Constraint_Create_Hinge_2", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Constraint_Create_Hinge_2(rigidBodyA, rigidBodyB, pivotA_X, pivotA_Y, pivotA_Z, pivotB_X, pivotB_Y, pivotB_Z, axisA_X, axisA_Y, axisA_Z, axisB_X, axisB_Y, axisB_Z);
        }
        
        /// <summary>
        /// enabled is an int forwarded unchanged; Constraint_IsEnabled reads the same state back as
        /// an int.
        /// </summary>
        public virtual void Constraint_SetEnabled(int constraint, int enabled)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Constraint_SetEnabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Constraint_SetEnabled(constraint, enabled);
        }
        
        /// <summary>
        /// A sound buffer and an index select the target; speed is forwarded without a range check.
        /// </summary>
        public virtual void Sound_Buffer_SetSpeed(int soundBuffer, int index, float speed)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_SetSpeed", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Sound_Buffer_SetSpeed(soundBuffer, index, speed);
        }
        
        /// <summary>
        /// Same soundBuffer and index addressing as the speed setter; volume is forwarded
        /// unclamped.
        /// </summary>
        public virtual void Sound_Buffer_SetVolume(int soundBuffer, int index, float volume)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_SetVolume", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Sound_Buffer_SetVolume(soundBuffer, index, volume);
        }
        
        /// <summary>
        /// Takes the soundBuffer and index pair plus three position floats. The wrapper does not
        /// check Sound_Buffer_Is3DSound before forwarding.
        /// </summary>
        public virtual void Sound_Buffer_3D_SetPosition(int soundBuffer, int index, float x, float y, float z)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_3D_SetPosition", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Sound_Buffer_3D_SetPosition(soundBuffer, index, x, y, z);
        }
        
        /// <summary>
        /// Returns the control's int unchanged. The index arguments of the setters above are not
        /// checked against it here.
        /// </summary>
        public virtual int Sound_Buffer_GetNumberOfCopies(int soundBuffer)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_GetNumberOfCopies", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Sound_Buffer_GetNumberOfCopies(soundBuffer);
        }
        
        /// <summary>
        /// Int flag result, not converted to bool.
        /// </summary>
        public virtual int Sound_Buffer_Is3DSound(int soundBuffer)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_Is3DSound", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Sound_Buffer_Is3DSound(soundBuffer);
        }
        
        /// <summary>
        /// Int flag result, returned exactly as the control gives it.
        /// </summary>
        public virtual int Sound_Buffer_IsEditable(int soundBuffer)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sound_Buffer_IsEditable", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Sound_Buffer_IsEditable(soundBuffer);
        }
    }
}
