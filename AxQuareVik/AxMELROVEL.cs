/*
 * Wraps a COM ActiveX control, identified by a fixed class id, as a Windows Forms control. .NET
 * code can then call the control's collision shape, rigid body, engine, model and string buffer
 * methods and receive its click, key and mouse events. Every method first checks that the
 * control's interface has been obtained and throws InvalidActiveXStateException if it has not;
 * otherwise it forwards its arguments unchanged and returns the control's result. AttachInterfaces
 * fetches the interface, and CreateSink connects a multicaster object to the control's event
 * interface. The multicaster turns each COM callback into a call to one of the internal Raise
 * methods, which fire the public .NET events, and key events can pass a changed key code back to
 * the control through ref parameters.
 */
namespace AxQuareVik
{
    [System.Windows.Forms.AxHost.ClsidAttribute("{5e59055b-2f49-489b-ba8f-f3c50e51782d}")]
    [System.ComponentModel.DesignTimeVisible(true)]
    public partial class AxMELROVEL : System.Windows.Forms.AxHost
    {
        /// <summary>
        /// The base constructor receives the same class id as the ClsidAttribute on the class,
        /// written without braces; AxHost uses this string to create the control, so the two values
        /// must always be changed together.
        /// </summary>
        public AxMELROVEL() : base("5e59055b-2f49-489b-ba8f-f3c50e51782d")
        {
        }

        // Events
        public event System.EventHandler ClickEvent;

        /// <summary>
        /// Like every event here, DblClick has no custom add or remove logic; subscribers are kept
        /// in the event's own delegate field and invoked only from the matching Raise method
        /// further down.
        /// </summary>
        public event System.EventHandler DblClick;

        /// <summary>
        /// Key and mouse events use delegate types declared after this class, whose argument
        /// objects carry the COM callback parameters as public fields.
        /// </summary>
        public event _DDFPGEEvents_KeyDownEventHandler KeyDownEvent;

        /// <summary>
        /// Handlers may change keyAscii on the argument object; the multicaster copies that value
        /// back to the control after all handlers have run.
        /// </summary>
        public event _DDFPGEEvents_KeyPressEventHandler KeyPressEvent;

        /// <summary>
        /// As with KeyDownEvent, a handler may change keyCode on the argument, and the multicaster
        /// returns that value to the control; a change to shift is not returned.
        /// </summary>
        public event _DDFPGEEvents_KeyUpEventHandler KeyUpEvent;

        /// <summary>
        /// The multicaster does not read any field back after raising this event, so changes a
        /// handler makes to button, shift, x or y never reach the control.
        /// </summary>
        public event _DDFPGEEvents_MouseDownEventHandler MouseDownEvent;

        /// <summary>
        /// Raised for each mouse move callback from the control; a new argument object is built for
        /// every callback.
        /// </summary>
        public event _DDFPGEEvents_MouseMoveEventHandler MouseMoveEvent;

        /// <summary>
        /// Same argument layout as MouseDownEvent: button and shift as short, x and y as int.
        /// </summary>
        public event _DDFPGEEvents_MouseUpEventHandler MouseUpEvent;

        // Methods
        public virtual void CollisionShape_Delete(int collisionShape) 
        { 
            // Every method in this class repeats this guard. ocx stays null until AttachInterfaces
            // assigns it, so a call made before the control is created, or after the cast in
            // AttachInterfaces failed, ends here rather than with a NullReferenceException.
            if (ocx == null)
            {
                // The exception carries the method name and MethodInvoke, so its message names the
                // exact call that was made while no interface was available.
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Delete", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The handle is passed as is; this wrapper does not check that it refers to an
            // existing shape, so a deleted or unknown handle reaches the control unchanged.
            ocx.CollisionShape_Delete(collisionShape);
        }

        /// <summary>
        /// The int the control returns is passed through untouched; other methods here, such as
        /// CollisionShape_Delete and RigidBody_Create_Kinematic, take an int shape argument of the
        /// same type.
        /// </summary>
        public virtual int CollisionShape_Create_Box(float halfWidth, float halfHeight, float halfDepth)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Create_Box", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The three floats go out in the order halfWidth, halfHeight, halfDepth; since all
            // share one type, a call site that swaps them compiles without complaint.
            return ocx.CollisionShape_Create_Box(halfWidth, halfHeight, halfDepth);
        }

        /// <summary>
        /// The radius is forwarded without a range check, so a zero or negative value reaches the
        /// control unchanged.
        /// </summary>
        public virtual int CollisionShape_Create_Sphere(float radius)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Create_Sphere", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_Create_Sphere(radius);
        }

        /// <summary>
        /// The four floats are forwarded in the order nX, nY, nZ, d; nothing here normalizes the
        /// first three or validates d.
        /// </summary>
        public virtual int CollisionShape_Create_StaticPlane(float nX, float nY, float nZ, float d)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Create_StaticPlane", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_Create_StaticPlane(nX, nY, nZ, d);
        }

        /// <summary>
        /// Takes the same three half-size parameters as CollisionShape_Create_Box, in the same
        /// order, and returns the control's int result unchanged.
        /// </summary>
        public virtual int CollisionShape_Create_Cylinder(float halfWidth, float halfHeight, float halfDepth)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Create_Cylinder", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_Create_Cylinder(halfWidth, halfHeight, halfDepth);
        }

        /// <summary>
        /// Capsule and cone creation both take radius first and halfHeight second; both are floats,
        /// so reversing them is not caught at compile time.
        /// </summary>
        public virtual int CollisionShape_Create_Capsule(float radius, float halfHeight)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Create_Capsule", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_Create_Capsule(radius, halfHeight);
        }

        public virtual int CollisionShape_Create_Cone(float radius, float halfHeight)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Create_Cone", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_Create_Cone(radius, halfHeight);
        }

        /// <summary>
        /// Every argument except halfBoundHeight is an int, including flipQuadEdges and
        /// diamondPattern, which are forwarded as ints with no conversion from bool; cPUSurface is
        /// passed straight through as the value the caller holds.
        /// </summary>
        public virtual int CollisionShape_Create_HeightField_UsingCPUSurface(int cPUSurface, int upDimension, int channelIndex, float halfBoundHeight, int flipQuadEdges, int diamondPattern)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Create_HeightField_UsingCPUSurface", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_Create_HeightField_UsingCPUSurface(cPUSurface, upDimension, channelIndex, halfBoundHeight, flipQuadEdges, diamondPattern);
        }

        /// <summary>
        /// The wrapper keeps no copy of the scale it sends; any later reading of it has to come
        /// from the control.
        /// </summary>
        public virtual void CollisionShape_SetLocalScaling(int collisionShape, float x, float y, float z) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_SetLocalScaling", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.CollisionShape_SetLocalScaling(collisionShape, x, y, z);
        }

        /// <summary>
        /// Returns void, so this method hands the caller nothing back; the wrapper only forwards
        /// the shape handle.
        /// </summary>
        public virtual void CollisionShape_GetLocalScaling_OutV3(int collisionShape) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_GetLocalScaling_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.CollisionShape_GetLocalScaling_OutV3(collisionShape);
        }

        /// <summary>
        /// Takes no arguments; the returned int is the value later given as compoundShape to
        /// CollisionShape_Compound_AddChild.
        /// </summary>
        public virtual int CollisionShape_Create_Compound()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Create_Compound", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_Create_Compound();
        }

        /// <summary>
        /// After the two handles come nine floats, a position and two axis vectors, each as X, Y,
        /// Z; all eleven values are sent in exactly the order received, so a call site must not
        /// reorder the axes.
        /// </summary>
        public virtual void CollisionShape_Compound_AddChild(int compoundShape, int childShape, float pos_X, float pos_Y, float pos_Z, float xAxis_X, float xAxis_Y, float xAxis_Z, float yAxis_X, float yAxis_Y, float yAxis_Z) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Compound_AddChild", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.CollisionShape_Compound_AddChild(compoundShape, childShape, pos_X, pos_Y, pos_Z, xAxis_X, xAxis_Y, xAxis_Z, yAxis_X, yAxis_Y, yAxis_Z);
        }

        /// <summary>
        /// Takes no points; CollisionShape_ConvexHull_AddPoint takes an int hull handle and one
        /// point per call.
        /// </summary>
        public virtual int CollisionShape_Create_ConvexHull()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Create_ConvexHull", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_Create_ConvexHull();
        }

        /// <summary>
        /// useVertexSelection is an int, not a bool, and all five values are forwarded without
        /// range checks on detailLevel or quality.
        /// </summary>
        public virtual int CollisionShape_Create_ConvexHull_FromModel(int model, int detailLevel, int quality, float weldingTreshold, int useVertexSelection)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Create_ConvexHull_FromModel", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_Create_ConvexHull_FromModel(model, detailLevel, quality, weldingTreshold, useVertexSelection);
        }

        /// <summary>
        /// Adds one point per call; CollisionShape_ConvexHull_GetNumberOfPoints returns whatever
        /// count the control reports for the same handle.
        /// </summary>
        public virtual void CollisionShape_ConvexHull_AddPoint(int convexHullShape, float x, float y, float z) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_ConvexHull_AddPoint", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.CollisionShape_ConvexHull_AddPoint(convexHullShape, x, y, z);
        }

        public virtual int CollisionShape_ConvexHull_GetNumberOfPoints(int convexHullShape)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_ConvexHull_GetNumberOfPoints", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_ConvexHull_GetNumberOfPoints(convexHullShape);
        }

        /// <summary>
        /// index is not checked against GetNumberOfPoints here. For a hull that reports 4 points,
        /// an index of 4 or -1 is still forwarded to the control, and what happens then depends on
        /// the control alone.
        /// </summary>
        public virtual void CollisionShape_ConvexHull_GetPoint_OutV3(int convexHullShape, int index) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_ConvexHull_GetPoint_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.CollisionShape_ConvexHull_GetPoint_OutV3(convexHullShape, index);
        }

        /// <summary>
        /// quality and weldingTreshold are forwarded as given; the handle stays the same after this
        /// call, since the method returns nothing.
        /// </summary>
        public virtual void CollisionShape_ConvexHull_Optimize(int convexHullShape, int quality, float weldingTreshold) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_ConvexHull_Optimize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.CollisionShape_ConvexHull_Optimize(convexHullShape, quality, weldingTreshold);
        }

        /// <summary>
        /// Returns a new int from the control; the old handle is passed unchanged, and this wrapper
        /// neither deletes nor alters it.
        /// </summary>
        public virtual int CollisionShape_ConvexHull_MakeCopy(int oldConvexHullShape)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_ConvexHull_MakeCopy", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_ConvexHull_MakeCopy(oldConvexHullShape);
        }

        /// <summary>
        /// Returns void like the other _OutV3 methods; only the shape handle is forwarded.
        /// </summary>
        public virtual void CollisionShape_GetLocalInertiaPerMass_OutV3(int collisionShape) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_GetLocalInertiaPerMass_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.CollisionShape_GetLocalInertiaPerMass_OutV3(collisionShape);
        }

        /// <summary>
        /// This and the following float getters pass the control's value straight through with no
        /// caching, so each call is a separate COM call.
        /// </summary>
        public virtual float CollisionShape_GetRadius(int collisionShape)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_GetRadius", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_GetRadius(collisionShape);
        }

        public virtual float CollisionShape_GetHalfWidth(int collisionShape)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_GetHalfWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_GetHalfWidth(collisionShape);
        }

        public virtual float CollisionShape_GetHalfHeight(int collisionShape)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_GetHalfHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_GetHalfHeight(collisionShape);
        }

        public virtual float CollisionShape_GetHalfDepth(int collisionShape)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_GetHalfDepth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_GetHalfDepth(collisionShape);
        }

        /// <summary>
        /// Returns the control's int count unchanged; no check is made here that the shape is a
        /// compound.
        /// </summary>
        public virtual int CollisionShape_GetNumberOfChildren(int collisionShape)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_GetNumberOfChildren", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_GetNumberOfChildren(collisionShape);
        }

        /// <summary>
        /// Unlike RigidBody_GetTransformation_Interpolated_OutM4, this _OutM4 method also returns
        /// an int from the control, passed back unchanged.
        /// </summary>
        public virtual int CollisionShape_Compound_GetChild_OutM4(int compoundShape, int index)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Compound_GetChild_OutM4", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_Compound_GetChild_OutM4(compoundShape, index);
        }

        /// <summary>
        /// Only the body handle is forwarded; the method returns void.
        /// </summary>
        public virtual void RigidBody_GetLinearVelocity_OutV3(int rigidBody) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetLinearVelocity_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RigidBody_GetLinearVelocity_OutV3(rigidBody);
        }

        public virtual void RigidBody_GetAngularVelocity_OutV3(int rigidBody) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetAngularVelocity_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RigidBody_GetAngularVelocity_OutV3(rigidBody);
        }

        /// <summary>
        /// The three velocity components are forwarded in X, Y, Z order without scaling or
        /// validation.
        /// </summary>
        public virtual void RigidBody_SetLinearVelocity(int rigidBody, float vel_X, float vel_Y, float vel_Z) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_SetLinearVelocity", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RigidBody_SetLinearVelocity(rigidBody, vel_X, vel_Y, vel_Z);
        }

        public virtual void RigidBody_SetAngularVelocity(int rigidBody, float vel_X, float vel_Y, float vel_Z) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_SetAngularVelocity", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RigidBody_SetAngularVelocity(rigidBody, vel_X, vel_Y, vel_Z);
        }

        /// <summary>
        /// Takes a shape handle followed by nine floats in the same position and two-axis layout as
        /// CollisionShape_Compound_AddChild, and returns the control's int result unchanged.
        /// </summary>
        public virtual int RigidBody_Create_Kinematic(int collisionShape, float pos_X, float pos_Y, float pos_Z, float xAxis_X, float xAxis_Y, float xAxis_Z, float yAxis_X, float yAxis_Y, float yAxis_Z)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_Create_Kinematic", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.RigidBody_Create_Kinematic(collisionShape, pos_X, pos_Y, pos_Z, xAxis_X, xAxis_Y, xAxis_Z, yAxis_X, yAxis_Y, yAxis_Z);
        }

        /// <summary>
        /// activationState is an int forwarded unchanged; no set of valid values is enforced here.
        /// </summary>
        public virtual void RigidBody_SetActivationState(int rigidBody, int activationState) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_SetActivationState", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RigidBody_SetActivationState(rigidBody, activationState);
        }

        /// <summary>
        /// Friction is forwarded without range checks, so negative values reach the control as
        /// given; RigidBody_GetFriction reads back whatever the control holds.
        /// </summary>
        public virtual void RigidBody_SetFriction(int rigidBody, float friction) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_SetFriction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RigidBody_SetFriction(rigidBody, friction);
        }

        public virtual float RigidBody_GetFriction(int rigidBody)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetFriction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.RigidBody_GetFriction(rigidBody);
        }

        /// <summary>
        /// Takes three separate components, while RigidBody_SetFriction takes a single float; the
        /// two are forwarded to different control members.
        /// </summary>
        public virtual void RigidBody_SetAnisotropicFriction(int rigidBody, float friction_X, float friction_Y, float friction_Z) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_SetAnisotropicFriction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RigidBody_SetAnisotropicFriction(rigidBody, friction_X, friction_Y, friction_Z);
        }

        public virtual void RigidBody_GetAnisotropicFriction_OutV3(int rigidBody) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetAnisotropicFriction_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RigidBody_GetAnisotropicFriction_OutV3(rigidBody);
        }

        /// <summary>
        /// The parameter and member keep the spelling treshold, because the call must match the
        /// member name exactly as the control's interface declares it.
        /// </summary>
        public virtual void RigidBody_SetContinuousCollisionDetectionMotionTreshold(int rigidBody, float treshold) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_SetContinuousCollisionDetectionMotionTreshold", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RigidBody_SetContinuousCollisionDetectionMotionTreshold(rigidBody, treshold);
        }

        public virtual float RigidBody_GetContinuousCollisionDetectionMotionTreshold(int rigidBody)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetContinuousCollisionDetectionMotionTreshold", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.RigidBody_GetContinuousCollisionDetectionMotionTreshold(rigidBody);
        }

        /// <summary>
        /// The setter carries the Dynamic_ prefix while the getter RigidBody_GetLinearMass does
        /// not; each forwards to the control member of exactly that name.
        /// </summary>
        public virtual void RigidBody_Dynamic_SetLinearMass(int rigidBody, float linearMass) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_Dynamic_SetLinearMass", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RigidBody_Dynamic_SetLinearMass(rigidBody, linearMass);
        }

        public virtual float RigidBody_GetLinearMass(int rigidBody)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetLinearMass", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.RigidBody_GetLinearMass(rigidBody);
        }

        /// <summary>
        /// The three inertia components are forwarded in X, Y, Z order;
        /// RigidBody_GetLocalInertia_OutV3 returns void, so it gives nothing back through this
        /// wrapper.
        /// </summary>
        public virtual void RigidBody_Dynamic_SetLocalInertia(int rigidBody, float localInertia_X, float localInertia_Y, float localInertia_Z) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_Dynamic_SetLocalInertia", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RigidBody_Dynamic_SetLocalInertia(rigidBody, localInertia_X, localInertia_Y, localInertia_Z);
        }

        public virtual void RigidBody_GetLocalInertia_OutV3(int rigidBody) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetLocalInertia_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RigidBody_GetLocalInertia_OutV3(rigidBody);
        }

        /// <summary>
        /// timeOffset is forwarded as given; the method returns void.
        /// </summary>
        public virtual void RigidBody_GetTransformation_Interpolated_OutM4(int rigidBody, float timeOffset) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetTransformation_Interpolated_OutM4", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RigidBody_GetTransformation_Interpolated_OutM4(rigidBody, timeOffset);
        }

        /// <summary>
        /// Returns the control's int result unchanged; the body handle is the only input.
        /// </summary>
        public virtual int RigidBody_GetCollisionPointsFromBody_OutCB(int rigidBody)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetCollisionPointsFromBody_OutCB", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.RigidBody_GetCollisionPointsFromBody_OutCB(rigidBody);
        }

        /// <summary>
        /// The two handles are forwarded in A, B order; this wrapper does not reject passing the
        /// same handle twice.
        /// </summary>
        public virtual int RigidBody_GetCollisionPointsBetweenBodies_OutCB(int rigidBodyA, int rigidBodyB)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetCollisionPointsBetweenBodies_OutCB", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.RigidBody_GetCollisionPointsBetweenBodies_OutCB(rigidBodyA, rigidBodyB);
        }

        /// <summary>
        /// The point is passed as three separate world-space floats; the method itself returns
        /// void.
        /// </summary>
        public virtual void RigidBody_GetVelocityAtPoint_OutV3(int rigidBody, float worldSpacePoint_X, float worldSpacePoint_Y, float worldSpacePoint_Z) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetVelocityAtPoint_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RigidBody_GetVelocityAtPoint_OutV3(rigidBody, worldSpacePoint_X, worldSpacePoint_Y, worldSpacePoint_Z);
        }

        /// <summary>
        /// Returns the int the control reports for the body's shape, without checking that the
        /// handle is valid.
        /// </summary>
        public virtual int RigidBody_GetCollisionShape(int rigidBody)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetCollisionShape", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.RigidBody_GetCollisionShape(rigidBody);
        }

        /// <summary>
        /// Position components are forwarded in X, Y, Z order; velocities are not touched by this
        /// wrapper.
        /// </summary>
        public virtual void RigidBody_SetPosition(int rigidBody, float x, float y, float z) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_SetPosition", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RigidBody_SetPosition(rigidBody, x, y, z);
        }

        /// <summary>
        /// The control's int result is returned without inspection; this wrapper takes no action
        /// based on it.
        /// </summary>
        public virtual int Engine_Initiate()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Engine_Initiate", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.Engine_Initiate();
        }

        public virtual void Engine_RemoveUnusedResources() 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Engine_RemoveUnusedResources", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Engine_RemoveUnusedResources();
        }

        /// <summary>
        /// automatic is an int flag forwarded unchanged, not converted from or to bool.
        /// </summary>
        public virtual void Engine_SetAutomaticSwapChain(int automatic) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Engine_SetAutomaticSwapChain", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Engine_SetAutomaticSwapChain(automatic);
        }

        /// <summary>
        /// Takes no arguments, so whatever data the control uses for this call is not passed
        /// through this method.
        /// </summary>
        public virtual void Engine_SetCurrentDirectory_InSB() 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Engine_SetCurrentDirectory_InSB", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Engine_SetCurrentDirectory_InSB();
        }

        public virtual void Engine_UpdateSwapChain() 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Engine_UpdateSwapChain", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Engine_UpdateSwapChain();
        }

        /// <summary>
        /// The model handle is forwarded unchanged; nothing here checks whether any shape still
        /// refers to it.
        /// </summary>
        public virtual void Model_Delete(int model) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Model_Delete", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Model_Delete(model);
        }

        /// <summary>
        /// Writes one 16-bit value at index. Because the type is short, a caller must cast a
        /// character first, for example 'A' becomes 65, and the index is not checked against
        /// GetLengthOfStringBuffer.
        /// </summary>
        public virtual void WriteToStringBuffer(int index, short newCharacter) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("WriteToStringBuffer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.WriteToStringBuffer(index, newCharacter);
        }

        /// <summary>
        /// Returns a short, which a caller casts to char to get a character; 65, for example,
        /// becomes 'A'.
        /// </summary>
        public virtual short ReadFromStringBuffer(int index)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ReadFromStringBuffer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ReadFromStringBuffer(index);
        }

        /// <summary>
        /// Returns the control's current length unchanged; the wrapper keeps no length of its own.
        /// </summary>
        public virtual int GetLengthOfStringBuffer()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetLengthOfStringBuffer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetLengthOfStringBuffer();
        }

        /// <summary>
        /// newSize is forwarded without checks, so zero or negative values are not rejected here.
        /// </summary>
        public virtual void SetLengthOfStringBuffer(int newSize) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetLengthOfStringBuffer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetLengthOfStringBuffer(newSize);
        }

        /// <summary>
        /// GetX1 through GetW4 are sixteen float getters that differ only in the member they call;
        /// each is a separate COM call, so reading all sixteen values costs sixteen calls.
        /// </summary>
        public virtual float GetX1()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetX1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetX1();
        }

        public virtual float GetY1()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetY1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetY1();
        }

        public virtual float GetZ1()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetZ1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetZ1();
        }

        public virtual float GetW1()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetW1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetW1();
        }

        /// <summary>
        /// Same pattern as GetX1, forwarding to the control member of the same name.
        /// </summary>
        public virtual float GetX2()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetX2", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetX2();
        }

        public virtual float GetY2()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetY2", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetY2();
        }

        public virtual float GetZ2()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetZ2", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetZ2();
        }

        public virtual float GetW2()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetW2", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetW2();
        }

        /// <summary>
        /// Same pattern as GetX1; no value is cached between calls.
        /// </summary>
        public virtual float GetX3()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetX3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetX3();
        }

        public virtual float GetY3()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetY3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetY3();
        }

        public virtual float GetZ3()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetZ3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetZ3();
        }

        public virtual float GetW3()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetW3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetW3();
        }

        /// <summary>
        /// Same pattern as GetX1, for the last group of four getters.
        /// </summary>
        public virtual float GetX4()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetX4", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetX4();
        }

        public virtual float GetY4()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetY4", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetY4();
        }

        public virtual float GetZ4()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetZ4", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetZ4();
        }

        public virtual float GetW4()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetW4", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetW4();
        }

        /// <summary>
        /// AxHost calls this when the control needs its event connection. The multicaster must
        /// exist first, because the ConnectionPointCookie registers it with the control as the sink
        /// for QuareVik._DDFPGEEvents.
        /// </summary>
        protected override void CreateSink()
        {
            // Any failure here, for example when the control does not offer that event interface,
            // is swallowed; method calls still work, but none of the public events will fire, and
            // cookie is not assigned.
            try
            {
                eventMulticaster = new AxMELROVELEventMulticaster(this);
                cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(QuareVik._DDFPGEEvents));
            }
            catch (System.Exception)
            {
            }
        }

        /// <summary>
        /// Disconnect ends the event connection made in CreateSink; if cookie was never assigned,
        /// the exception this raises is caught and ignored.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                cookie.Disconnect();
            }
            catch (System.Exception)
            {
            }
        }

        /// <summary>
        /// ocx is assigned here from GetOcx. If the returned object does not implement
        /// QuareVik._DDFPGE, the cast throws, the exception is swallowed and ocx keeps its previous
        /// value, so later method calls stop at the null guard.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                ocx = (QuareVik._DDFPGE)GetOcx();
            }
            catch (System.Exception)
            {
            }
        }

        /// <summary>
        /// The Raise methods are internal, and within this file only the multicaster calls them;
        /// the null check skips the call when no handler is subscribed.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, System.EventArgs e)
        {
            if (ClickEvent != null)
            {
                ClickEvent(sender, e);
            }
        }

        internal void RaiseOnDblClick(object sender, System.EventArgs e)
        {
            if (DblClick != null)
            {
                DblClick(sender, e);
            }
        }

        /// <summary>
        /// The same argument object goes to every subscribed handler in turn, so a change made by
        /// one handler is seen by the next handler and by the multicaster afterwards.
        /// </summary>
        internal void RaiseOnKeyDownEvent(object sender, _DDFPGEEvents_KeyDownEvent e)
        {
            if (KeyDownEvent != null)
            {
                KeyDownEvent(sender, e);
            }
        }

        internal void RaiseOnKeyPressEvent(object sender, _DDFPGEEvents_KeyPressEvent e)
        {
            if (KeyPressEvent != null)
            {
                KeyPressEvent(sender, e);
            }
        }

        internal void RaiseOnKeyUpEvent(object sender, _DDFPGEEvents_KeyUpEvent e)
        {
            if (KeyUpEvent != null)
            {
                KeyUpEvent(sender, e);
            }
        }

        internal void RaiseOnMouseDownEvent(object sender, _DDFPGEEvents_MouseDownEvent e)
        {
            if (MouseDownEvent != null)
            {
                MouseDownEvent(sender, e);
            }
        }

        internal void RaiseOnMouseMoveEvent(object sender, _DDFPGEEvents_MouseMoveEvent e)
        {
            if (MouseMoveEvent != null)
            {
                MouseMoveEvent(sender, e);
            }
        }

        internal void RaiseOnMouseUpEvent(object sender, _DDFPGEEvents_MouseUpEvent e)
        {
            if (MouseUpEvent != null)
            {
                MouseUpEvent(sender, e);
            }
        }

        // Private fields
        private QuareVik._DDFPGE ocx;
        /// <summary>
        /// Holds the sink created in CreateSink, the object the control calls back into.
        /// </summary>
        private AxMELROVELEventMulticaster eventMulticaster;
        /// <summary>
        /// Connection handle from CreateSink; DetachSink uses it to disconnect.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
    }

    /// <summary>
    /// Handlers receive the argument object, not the raw parameters, so they can change keyCode for
    /// the control to see.
    /// </summary>
    public delegate void _DDFPGEEvents_KeyDownEventHandler(object sender, _DDFPGEEvents_KeyDownEvent e);

    /// <summary>
    /// keyCode must stay a writable field, since the multicaster reads it back after the handlers
    /// return.
    /// </summary>
    public class _DDFPGEEvents_KeyDownEvent
    {
        public short keyCode;
        /// <summary>
        /// shift is carried in, but it is never copied back to the control.
        /// </summary>
        public short shift;

        public _DDFPGEEvents_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    public delegate void _DDFPGEEvents_KeyPressEventHandler(object sender, _DDFPGEEvents_KeyPressEvent e);

    /// <summary>
    /// keyAscii is the only field and, like keyCode on the key down argument, it is read back by
    /// the multicaster.
    /// </summary>
    public class _DDFPGEEvents_KeyPressEvent
    {
        public short keyAscii;

        public _DDFPGEEvents_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }

    public delegate void _DDFPGEEvents_KeyUpEventHandler(object sender, _DDFPGEEvents_KeyUpEvent e);

    public class _DDFPGEEvents_KeyUpEvent
    {
        public short keyCode;
        public short shift;

        public _DDFPGEEvents_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    public delegate void _DDFPGEEvents_MouseDownEventHandler(object sender, _DDFPGEEvents_MouseDownEvent e);

    /// <summary>
    /// x and y are ints while button and shift are shorts, matching the parameters of the
    /// multicaster's MouseDown method.
    /// </summary>
    public class _DDFPGEEvents_MouseDownEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DDFPGEEvents_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DDFPGEEvents_MouseMoveEventHandler(object sender, _DDFPGEEvents_MouseMoveEvent e);

    /// <summary>
    /// Same field layout as the mouse down argument; a fresh instance is made for each move
    /// callback.
    /// </summary>
    public class _DDFPGEEvents_MouseMoveEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DDFPGEEvents_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DDFPGEEvents_MouseUpEventHandler(object sender, _DDFPGEEvents_MouseUpEvent e);

    /// <summary>
    /// Same field layout as the mouse down argument; nothing reads its fields after the event is
    /// raised.
    /// </summary>
    public class _DDFPGEEvents_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DDFPGEEvents_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// Implements the control's event interface. Each method wraps the COM arguments in an argument
    /// object and calls the matching Raise method on parent, passing parent as the sender, so
    /// handlers see the AxMELROVEL control rather than this sink.
    /// </summary>
    public class AxMELROVELEventMulticaster : QuareVik._DDFPGEEvents
    {
        /// <summary>
        /// Set once in the constructor; every callback forwards to this control.
        /// </summary>
        private AxMELROVEL parent;

        public AxMELROVELEventMulticaster(AxMELROVEL parent)
        {
            this.parent = parent;
        }

        /// <summary>
        /// The COM Click callback carries no data, so EventArgs.Empty is passed.
        /// </summary>
        public virtual void Click()
        {
            parent.RaiseOnClickEvent(parent, System.EventArgs.Empty);
        }

        public virtual void DblClick()
        {
            parent.RaiseOnDblClick(parent, System.EventArgs.Empty);
        }

        /// <summary>
        /// keyCode is ref, so the possibly changed value is written back once the handlers have
        /// run. A handler that sets e.keyCode to 0 makes the control receive 0; shift is not ref,
        /// so any change to it is dropped.
        /// </summary>
        public virtual void KeyDown(ref short keyCode, short shift)
        {
            _DDFPGEEvents_KeyDownEvent keydownEvent = new _DDFPGEEvents_KeyDownEvent(keyCode, shift);
            parent.RaiseOnKeyDownEvent(parent, keydownEvent);
            // Without this copy, a handler's change would stay in the argument object and the
            // control would see the original key code.
            keyCode = keydownEvent.keyCode;
        }

        /// <summary>
        /// For example, a handler that turns keyAscii 97 into 65 causes the control to see 65 when
        /// this method returns.
        /// </summary>
        public virtual void KeyPress(ref short keyAscii)
        {
            _DDFPGEEvents_KeyPressEvent keypressEvent = new _DDFPGEEvents_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, keypressEvent);
            keyAscii = keypressEvent.keyAscii;
        }

        /// <summary>
        /// Works like KeyDown: only keyCode is returned through the ref parameter after the
        /// handlers run.
        /// </summary>
        public virtual void KeyUp(ref short keyCode, short shift)
        {
            _DDFPGEEvents_KeyUpEvent keyupEvent = new _DDFPGEEvents_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, keyupEvent);
            keyCode = keyupEvent.keyCode;
        }

        /// <summary>
        /// Mouse callbacks have no ref parameters, so the argument object is created inline and is
        /// not read after the handlers return.
        /// </summary>
        public virtual void MouseDown(short button, short shift, int x, int y)
        {
            parent.RaiseOnMouseDownEvent(parent, new _DDFPGEEvents_MouseDownEvent(button, shift, x, y));
        }

        /// <summary>
        /// Called for every mouse move the control reports, allocating one argument object per
        /// call.
        /// </summary>
        public virtual void MouseMove(short button, short shift, int x, int y)
        {
            parent.RaiseOnMouseMoveEvent(parent, new _DDFPGEEvents_MouseMoveEvent(button, shift, x, y));
        }

        /// <summary>
        /// Same pattern as MouseDown; no value flows back to the control.
        /// </summary>
        public virtual void MouseUp(short button, short shift, int x, int y)
        {
            parent.RaiseOnMouseUpEvent(parent, new _DDFPGEEvents_MouseUpEvent(button, shift, x, y));
        }
    }
}
