// Stands in for the GeometRi geometry library, which the package registry does not serve. Only what part 008 calls:
// a 3D vector, a 3x3 matrix set by (row, column), a rotation made from a rotation matrix, its inverse (the transpose,
// as for every rotation) and the rotation of a vector (matrix times vector).
namespace GeometRi
{
    public class Vector3d
    {
        public double X { get; }
        public double Y { get; }
        public double Z { get; }
        public Vector3d(double x, double y, double z) { X = x; Y = y; Z = z; }
        public Vector3d Rotate(Rotation r)
        {
            var m = r.ToRotationMatrix;
            return new Vector3d(m[0, 0] * X + m[0, 1] * Y + m[0, 2] * Z, m[1, 0] * X + m[1, 1] * Y + m[1, 2] * Z, m[2, 0] * X + m[2, 1] * Y + m[2, 2] * Z);
        }
    }

    public class Matrix3d
    {
        readonly double[,] a = new double[3, 3];
        public double this[int i, int j] { get => a[i, j]; set => a[i, j] = value; }
        public Matrix3d Transpose()
        {
            var t = new Matrix3d();
            for (int i = 0; i < 3; i++) for (int j = 0; j < 3; j++) t[i, j] = a[j, i];
            return t;
        }
    }

    public class Rotation
    {
        public Matrix3d ToRotationMatrix { get; }
        public Rotation(Matrix3d m) { ToRotationMatrix = m; }
        public Rotation Inverse() => new Rotation(ToRotationMatrix.Transpose());
    }
}
