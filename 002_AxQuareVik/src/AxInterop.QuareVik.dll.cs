namespace AxQuareVik
{
    [System.Windows.Forms.AxHost.ClsidAttribute("{5e59055b-2f49-489b-ba8f-f3c50e51782d}")]
    [System.ComponentModel.DesignTimeVisible(true)]
    public partial class AxMELROVEL : System.Windows.Forms.AxHost
    {
        public AxMELROVEL() : base("5e59055b-2f49-489b-ba8f-f3c50e51782d")
        {
        }

        // Events
        public event System.EventHandler ClickEvent;

        public event System.EventHandler DblClick;

        public event _DDFPGEEvents_KeyDownEventHandler KeyDownEvent;

        public event _DDFPGEEvents_KeyPressEventHandler KeyPressEvent;

        public event _DDFPGEEvents_KeyUpEventHandler KeyUpEvent;

        public event _DDFPGEEvents_MouseDownEventHandler MouseDownEvent;

        public event _DDFPGEEvents_MouseMoveEventHandler MouseMoveEvent;

        public event _DDFPGEEvents_MouseUpEventHandler MouseUpEvent;

        // Methods
        public virtual void CollisionShape_Delete(int collisionShape) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Delete", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.CollisionShape_Delete(collisionShape);
        }

        public virtual int CollisionShape_Create_Box(float halfWidth, float halfHeight, float halfDepth)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Create_Box", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_Create_Box(halfWidth, halfHeight, halfDepth);
        }

        public virtual int CollisionShape_Create_Sphere(float radius)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Create_Sphere", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_Create_Sphere(radius);
        }

        public virtual int CollisionShape_Create_StaticPlane(float nX, float nY, float nZ, float d)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Create_StaticPlane", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_Create_StaticPlane(nX, nY, nZ, d);
        }

        public virtual int CollisionShape_Create_Cylinder(float halfWidth, float halfHeight, float halfDepth)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Create_Cylinder", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_Create_Cylinder(halfWidth, halfHeight, halfDepth);
        }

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

        public virtual int CollisionShape_Create_HeightField_UsingCPUSurface(int cPUSurface, int upDimension, int channelIndex, float halfBoundHeight, int flipQuadEdges, int diamondPattern)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Create_HeightField_UsingCPUSurface", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_Create_HeightField_UsingCPUSurface(cPUSurface, upDimension, channelIndex, halfBoundHeight, flipQuadEdges, diamondPattern);
        }

        public virtual void CollisionShape_SetLocalScaling(int collisionShape, float x, float y, float z) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_SetLocalScaling", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.CollisionShape_SetLocalScaling(collisionShape, x, y, z);
        }

        public virtual void CollisionShape_GetLocalScaling_OutV3(int collisionShape) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_GetLocalScaling_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.CollisionShape_GetLocalScaling_OutV3(collisionShape);
        }

        public virtual int CollisionShape_Create_Compound()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Create_Compound", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_Create_Compound();
        }

        public virtual void CollisionShape_Compound_AddChild(int compoundShape, int childShape, float pos_X, float pos_Y, float pos_Z, float xAxis_X, float xAxis_Y, float xAxis_Z, float yAxis_X, float yAxis_Y, float yAxis_Z) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Compound_AddChild", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.CollisionShape_Compound_AddChild(compoundShape, childShape, pos_X, pos_Y, pos_Z, xAxis_X, xAxis_Y, xAxis_Z, yAxis_X, yAxis_Y, yAxis_Z);
        }

        public virtual int CollisionShape_Create_ConvexHull()
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Create_ConvexHull", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_Create_ConvexHull();
        }

        public virtual int CollisionShape_Create_ConvexHull_FromModel(int model, int detailLevel, int quality, float weldingTreshold, int useVertexSelection)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Create_ConvexHull_FromModel", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_Create_ConvexHull_FromModel(model, detailLevel, quality, weldingTreshold, useVertexSelection);
        }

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

        public virtual void CollisionShape_ConvexHull_GetPoint_OutV3(int convexHullShape, int index) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_ConvexHull_GetPoint_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.CollisionShape_ConvexHull_GetPoint_OutV3(convexHullShape, index);
        }

        public virtual void CollisionShape_ConvexHull_Optimize(int convexHullShape, int quality, float weldingTreshold) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_ConvexHull_Optimize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.CollisionShape_ConvexHull_Optimize(convexHullShape, quality, weldingTreshold);
        }

        public virtual int CollisionShape_ConvexHull_MakeCopy(int oldConvexHullShape)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_ConvexHull_MakeCopy", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_ConvexHull_MakeCopy(oldConvexHullShape);
        }

        public virtual void CollisionShape_GetLocalInertiaPerMass_OutV3(int collisionShape) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_GetLocalInertiaPerMass_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.CollisionShape_GetLocalInertiaPerMass_OutV3(collisionShape);
        }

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

        public virtual int CollisionShape_GetNumberOfChildren(int collisionShape)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_GetNumberOfChildren", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_GetNumberOfChildren(collisionShape);
        }

        public virtual int CollisionShape_Compound_GetChild_OutM4(int compoundShape, int index)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CollisionShape_Compound_GetChild_OutM4", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollisionShape_Compound_GetChild_OutM4(compoundShape, index);
        }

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

        public virtual int RigidBody_Create_Kinematic(int collisionShape, float pos_X, float pos_Y, float pos_Z, float xAxis_X, float xAxis_Y, float xAxis_Z, float yAxis_X, float yAxis_Y, float yAxis_Z)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_Create_Kinematic", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.RigidBody_Create_Kinematic(collisionShape, pos_X, pos_Y, pos_Z, xAxis_X, xAxis_Y, xAxis_Z, yAxis_X, yAxis_Y, yAxis_Z);
        }

        public virtual void RigidBody_SetActivationState(int rigidBody, int activationState) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_SetActivationState", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RigidBody_SetActivationState(rigidBody, activationState);
        }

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

        public virtual void RigidBody_GetTransformation_Interpolated_OutM4(int rigidBody, float timeOffset) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetTransformation_Interpolated_OutM4", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RigidBody_GetTransformation_Interpolated_OutM4(rigidBody, timeOffset);
        }

        public virtual int RigidBody_GetCollisionPointsFromBody_OutCB(int rigidBody)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetCollisionPointsFromBody_OutCB", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.RigidBody_GetCollisionPointsFromBody_OutCB(rigidBody);
        }

        public virtual int RigidBody_GetCollisionPointsBetweenBodies_OutCB(int rigidBodyA, int rigidBodyB)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetCollisionPointsBetweenBodies_OutCB", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.RigidBody_GetCollisionPointsBetweenBodies_OutCB(rigidBodyA, rigidBodyB);
        }

        public virtual void RigidBody_GetVelocityAtPoint_OutV3(int rigidBody, float worldSpacePoint_X, float worldSpacePoint_Y, float worldSpacePoint_Z) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetVelocityAtPoint_OutV3", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RigidBody_GetVelocityAtPoint_OutV3(rigidBody, worldSpacePoint_X, worldSpacePoint_Y, worldSpacePoint_Z);
        }

        public virtual int RigidBody_GetCollisionShape(int rigidBody)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_GetCollisionShape", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.RigidBody_GetCollisionShape(rigidBody);
        }

        public virtual void RigidBody_SetPosition(int rigidBody, float x, float y, float z) 
        { 
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RigidBody_SetPosition", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RigidBody_SetPosition(rigidBody, x, y, z);
        }

        // Private fields
        private QuareVik._DDFPGE ocx;
        private AxMELROVELEventMulticaster eventMulticaster;
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
    }
}
