// Stand-in for the graphics engine (a Windows ActiveX control and Direct3D renderer that cannot be
// had here). It draws nothing: it keeps what the editor reads back and answers the editor's calls.
namespace AxQuareVik
{
    using System;
    using System.Collections.Generic;
    using System.IO;
    using System.Reflection;
    using System.Runtime.Remoting.Messaging;
    using System.Runtime.Remoting.Proxies;

    // A QuareVik._DDFPGE whose calls go by name to StubEngine. Calls that StubEngine does not hold
    // and that return nothing (drawing, lights, environment, instance state) are taken and ignored.
    internal class StubEngineProxy : RealProxy
    {
        private readonly StubEngine engine;

        internal StubEngineProxy(StubEngine engine) : base(typeof(QuareVik._DDFPGE))
        {
            this.engine = engine;
        }

        public override IMessage Invoke(IMessage msg)
        {
            IMethodCallMessage call = (IMethodCallMessage)msg;
            MethodInfo method = typeof(StubEngine).GetMethod(call.MethodName);
            if (method == null && ((MethodInfo)call.MethodBase).ReturnType != typeof(void))
            {
                return new ReturnMessage(new NotSupportedException("The stand-in engine has no " + call.MethodName + "."), call);
            }
            try
            {
                object result = method == null ? null : method.Invoke(engine, call.Args);
                return new ReturnMessage(result, null, 0, call.LogicalCallContext, call);
            }
            catch (TargetInvocationException e)
            {
                return new ReturnMessage(e.InnerException, call);
            }
        }
    }

    internal class StubEngine
    {
        private class Camera
        {
            internal float[] Position = new float[3];
            internal float[] Target = { 0, 0, 1 };
            internal float[] Up = { 0, 1, 0 };
            internal bool Orthogonal;
            internal float HalfWidth = 1;
            internal float HalfHeight = 1;
        }

        // Each face of the unit cube: its normal, then two edges whose cross product is the normal.
        private static readonly int[][] cubeFaces =
        {
            new[] { 1, 0, 0, 0, 1, 0, 0, 0, 1 }, new[] { -1, 0, 0, 0, 0, 1, 0, 1, 0 },
            new[] { 0, 1, 0, 0, 0, 1, 1, 0, 0 }, new[] { 0, -1, 0, 1, 0, 0, 0, 0, 1 },
            new[] { 0, 0, 1, 1, 0, 0, 0, 1, 0 }, new[] { 0, 0, -1, 0, 1, 0, 1, 0, 0 },
        };
        // The corners of a face's two triangles, wound so that AB x AC is the face normal.
        private static readonly int[][] triangleCorners = { new[] { -1, -1, 1, -1, 1, 1 }, new[] { -1, -1, 1, 1, -1, 1 } };

        private readonly System.Windows.Forms.Control control;
        private short[] stringBuffer = new short[0];
        private readonly float[] matrixBuffer = new float[16];
        private readonly Queue<string> messages = new Queue<string>();
        private string directory = "";
        private int lastHandle;
        private int finalOutput;
        private readonly HashSet<int> models = new HashSet<int>();
        private readonly Dictionary<int, int[]> sizes = new Dictionary<int, int[]>();
        private readonly Dictionary<int, Camera> cameras = new Dictionary<int, Camera>();

        internal StubEngine(System.Windows.Forms.Control control)
        {
            this.control = control;
        }

        public int Engine_Initiate()
        {
            return 1;
        }

        public void Engine_SetCurrentDirectory_InSB()
        {
            directory = Path.GetFullPath(ReadString().Replace('\\', '/'));
        }

        public void SetLengthOfStringBuffer(int newSize)
        {
            Array.Resize(ref stringBuffer, newSize);
        }

        public int GetLengthOfStringBuffer()
        {
            return stringBuffer.Length;
        }

        public void WriteToStringBuffer(int index, short newCharacter)
        {
            stringBuffer[index - 1] = newCharacter;
        }

        public short ReadFromStringBuffer(int index)
        {
            return stringBuffer[index - 1];
        }

        public float GetX1() { return matrixBuffer[0]; }
        public float GetY1() { return matrixBuffer[1]; }
        public float GetZ1() { return matrixBuffer[2]; }
        public float GetW1() { return matrixBuffer[3]; }
        public float GetX2() { return matrixBuffer[4]; }
        public float GetY2() { return matrixBuffer[5]; }
        public float GetZ2() { return matrixBuffer[6]; }
        public float GetW2() { return matrixBuffer[7]; }
        public float GetX3() { return matrixBuffer[8]; }
        public float GetY3() { return matrixBuffer[9]; }
        public float GetZ3() { return matrixBuffer[10]; }
        public float GetW3() { return matrixBuffer[11]; }
        public float GetX4() { return matrixBuffer[12]; }
        public float GetY4() { return matrixBuffer[13]; }
        public float GetZ4() { return matrixBuffer[14]; }
        public float GetW4() { return matrixBuffer[15]; }

        public int Message_GetCount()
        {
            return messages.Count;
        }

        public void Message_GetContent_OutSB()
        {
            string message = messages.Dequeue();
            stringBuffer = new short[message.Length];
            for (int i = 0; i < message.Length; i++)
            {
                stringBuffer[i] = (short)message[i];
            }
        }

        public int Model_LoadFromFile_InSB()
        {
            if (FindFile(ReadString(), ".dmf") == null)
            {
                return 0;
            }
            models.Add(++lastHandle);
            return lastHandle;
        }

        public void Model_Delete(int model)
        {
            models.Remove(model);
        }

        public int Model_GetNumberOfParts(int model)
        {
            return models.Contains(model) ? 1 : 0;
        }

        public int Model_Part_GetMaxDetailLevel(int model, int partIndex)
        {
            return 2;
        }

        public int Model_Part_GetTriangleCount(int model, int partIndex)
        {
            return 12;
        }

        public void Model_Part_Vertice_GetPos_OutV3(int model, int partIndex, int triangleIndex, int verticeIndex)
        {
            int[] face = cubeFaces[triangleIndex / 2];
            int[] corners = triangleCorners[triangleIndex % 2];
            int a = corners[verticeIndex * 2];
            int b = corners[verticeIndex * 2 + 1];
            for (int i = 0; i < 3; i++)
            {
                matrixBuffer[i] = 0.5f * (face[i] + a * face[3 + i] + b * face[6 + i]);
            }
        }

        public void Model_GetBoundingBoxMinimum_OutV3(int model)
        {
            SetVector(0, -0.5f, -0.5f, -0.5f, 0);
        }

        public void Model_GetBoundingBoxMaximum_OutV3(int model)
        {
            SetVector(0, 0.5f, 0.5f, 0.5f, 0);
        }

        public int Texture_Load_InSB()
        {
            string file = FindFile(ReadString(), ".png");
            if (file == null)
            {
                return 0;
            }
            // The width and height are the first two big-endian numbers of the PNG header chunk.
            byte[] header = new byte[24];
            using (FileStream stream = File.OpenRead(file))
            {
                stream.Read(header, 0, header.Length);
            }
            sizes[++lastHandle] = new[] { BigEndian(header, 16), BigEndian(header, 20) };
            return lastHandle;
        }

        public int Texture_GetWidth(int texture)
        {
            return sizes[texture][0];
        }

        public int Texture_GetHeight(int texture)
        {
            return sizes[texture][1];
        }

        public int Shader_LoadAsDrawShader_InSB()
        {
            return LoadShader();
        }

        public int Shader_LoadAsPostEffect_InSB()
        {
            return LoadShader();
        }

        public int Shader_LoadAsMaterial_InSB()
        {
            return LoadShader();
        }

        public int DrawSurface_GetFinalOutput()
        {
            if (finalOutput == 0)
            {
                finalOutput = ++lastHandle;
            }
            return finalOutput;
        }

        public int DrawSurface_CreateFixed(int newWidth, int newHeight, int numberOfDepthBuffers, int useExtraColorBuffer)
        {
            sizes[++lastHandle] = new[] { newWidth, newHeight };
            return lastHandle;
        }

        public void DrawSurface_Delete(int drawSurface)
        {
            sizes.Remove(drawSurface);
        }

        public int DrawSurface_GetWidth(int drawSurface)
        {
            return drawSurface == finalOutput ? control.Width : sizes[drawSurface][0];
        }

        public int DrawSurface_GetHeight(int drawSurface)
        {
            return drawSurface == finalOutput ? control.Height : sizes[drawSurface][1];
        }

        public int Camera_Create()
        {
            cameras[++lastHandle] = new Camera();
            return lastHandle;
        }

        public void Camera_Place(int camera, float position_X, float position_Y, float position_Z, float target_X, float target_Y, float target_Z, float up_X, float up_Y, float up_Z)
        {
            cameras[camera].Position = new[] { position_X, position_Y, position_Z };
            cameras[camera].Target = new[] { target_X, target_Y, target_Z };
            cameras[camera].Up = new[] { up_X, up_Y, up_Z };
        }

        public void Camera_SetOrthogonal(int camera, int orthogonal)
        {
            cameras[camera].Orthogonal = orthogonal != 0;
        }

        public int Camera_IsOrthogonal(int camera)
        {
            return cameras[camera].Orthogonal ? 1 : 0;
        }

        public void Camera_SetHalfWidth(int camera, float halfWidth)
        {
            cameras[camera].HalfWidth = halfWidth;
        }

        public void Camera_SetHalfHeight(int camera, float halfHeight)
        {
            cameras[camera].HalfHeight = halfHeight;
        }

        public float Camera_GetFieldOfViewInRadians(int camera)
        {
            return (float)(Math.PI / 2);
        }

        public int Camera_IsFieldOfViewVertical(int camera)
        {
            return 1;
        }

        // Rows: X axis (up x forward), Y axis (forward x X), Z axis (forward) and the position.
        public void Camera_Get4x4System_OutM4(int camera)
        {
            Camera c = cameras[camera];
            float[] z = Normal(new[] { c.Target[0] - c.Position[0], c.Target[1] - c.Position[1], c.Target[2] - c.Position[2] });
            float[] x = Normal(Cross(Normal(c.Up), z));
            float[] y = Normal(Cross(z, x));
            SetVector(0, x[0], x[1], x[2], 0);
            SetVector(4, y[0], y[1], y[2], 0);
            SetVector(8, z[0], z[1], z[2], 0);
            SetVector(12, c.Position[0], c.Position[1], c.Position[2], 1);
        }

        public int Instance_Create(int model)
        {
            return ++lastHandle;
        }

        public int LightSource_Create_Sun_Shadowcasting_SingleLayer(float pos_X, float pos_Y, float pos_Z, float dir_X, float dir_Y, float dir_Z, float up_X, float up_Y, float up_Z, float nearClip, float farClip, float red, float green, float blue, float halfWidth, float halfHeight, float shadowTransparency, int resolutionGroup, float outsideIntensity, float fadeSize)
        {
            return ++lastHandle;
        }

        private int LoadShader()
        {
            if (FindFile(ReadString(), null) == null)
            {
                return 0;
            }
            return ++lastHandle;
        }

        // Finds name + extension in the current directory, or name with any extension when extension
        // is null, ignoring case as Windows does. A file that is not found leaves a message.
        private string FindFile(string name, string extension)
        {
            if (Directory.Exists(directory))
            {
                foreach (string file in Directory.GetFiles(directory))
                {
                    string fileName = extension == null ? Path.GetFileNameWithoutExtension(file) : Path.GetFileName(file);
                    if (string.Equals(fileName, name + extension, StringComparison.OrdinalIgnoreCase))
                    {
                        return file;
                    }
                }
            }
            messages.Enqueue("Can't find the file " + name + extension + " in " + directory + ".");
            return null;
        }

        private string ReadString()
        {
            char[] text = new char[stringBuffer.Length];
            for (int i = 0; i < text.Length; i++)
            {
                text[i] = (char)stringBuffer[i];
            }
            return new string(text);
        }

        private void SetVector(int start, float x, float y, float z, float w)
        {
            matrixBuffer[start] = x;
            matrixBuffer[start + 1] = y;
            matrixBuffer[start + 2] = z;
            matrixBuffer[start + 3] = w;
        }

        private static int BigEndian(byte[] bytes, int start)
        {
            return (bytes[start] << 24) | (bytes[start + 1] << 16) | (bytes[start + 2] << 8) | bytes[start + 3];
        }

        private static float[] Cross(float[] a, float[] b)
        {
            return new[] { a[1] * b[2] - a[2] * b[1], a[2] * b[0] - a[0] * b[2], a[0] * b[1] - a[1] * b[0] };
        }

        private static float[] Normal(float[] v)
        {
            float length = (float)Math.Sqrt(v[0] * v[0] + v[1] * v[1] + v[2] * v[2]);
            return length == 0 ? new float[] { 0, 0, 1 } : new[] { v[0] / length, v[1] / length, v[2] / length };
        }
    }
}
