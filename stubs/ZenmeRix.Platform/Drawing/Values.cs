// Stand-in of the platform drawing API's value types: Coordinate, Point, Size, Rect, Color, Colors.
using System;

namespace DevExpress.ZenmeRix.Platform.Drawing {
	public struct Coordinate {
		double _Value;
		public Coordinate(double value) {
			_Value = value;
		}
		public double Value { get { return _Value; } }
		public static implicit operator double(Coordinate coordinate) {
			return coordinate._Value;
		}
		public static implicit operator Coordinate(double value) {
			return new Coordinate(value);
		}
		public override string ToString() {
			return _Value.ToString();
		}
	}

	public struct Point {
		double _X;
		double _Y;
		public static readonly Point Zero = new Point(0, 0);
		public Point(double x, double y) {
			_X = x;
			_Y = y;
		}
		public Coordinate X { get { return _X; } set { _X = value; } }
		public Coordinate Y { get { return _Y; } set { _Y = value; } }
		public bool IsZero { get { return _X == 0 && _Y == 0; } }
		public Point Offset(double dx, double dy) {
			return new Point(_X + dx, _Y + dy);
		}
		public T ConvertTo<T>() {
			return PlatformEngine.ConvertBack<T>(this);
		}
		public static T ConvertTo<T>(Point point) {
			return point.ConvertTo<T>();
		}
		public static Point ConvertFrom(object value) {
			return (Point)PlatformEngine.ConvertFromObject(value);
		}
		public static bool operator ==(Point a, Point b) {
			return a._X == b._X && a._Y == b._Y;
		}
		public static bool operator !=(Point a, Point b) {
			return !(a == b);
		}
		public override bool Equals(object obj) {
			return obj is Point && (Point)obj == this;
		}
		public override int GetHashCode() {
			return _X.GetHashCode() ^ (_Y.GetHashCode() << 1);
		}
		public override string ToString() {
			return string.Format("{0},{1}", _X, _Y);
		}
	}

	public struct Size {
		double _Width;
		double _Height;
		public static readonly Size Zero = new Size(0, 0);
		public Size(double width, double height) {
			_Width = width;
			_Height = height;
		}
		public double Width { get { return _Width; } set { _Width = value; } }
		public double Height { get { return _Height; } set { _Height = value; } }
		public bool IsZero { get { return _Width == 0 && _Height == 0; } }
	}

	/// <summary>
	/// Empty is the rectangle of no area (negative size); Zero is the zero-sized rectangle at the
	/// origin, which is not empty.
	/// </summary>
	public struct Rect {
		double _X;
		double _Y;
		double _Width;
		double _Height;
		public static readonly Rect Empty = new Rect(double.PositiveInfinity, double.PositiveInfinity, double.NegativeInfinity, double.NegativeInfinity);
		public static readonly Rect Zero = new Rect(0, 0, 0, 0);
		public Rect(double x, double y, double width, double height) {
			_X = x;
			_Y = y;
			_Width = width;
			_Height = height;
		}
		public Rect(Point location, Size size) : this(location.X, location.Y, size.Width, size.Height) {
		}
		public double X { get { return _X; } set { _X = value; } }
		public double Y { get { return _Y; } set { _Y = value; } }
		public double Width { get { return _Width; } set { _Width = value; } }
		public double Height { get { return _Height; } set { _Height = value; } }
		public double Left { get { return _X; } }
		public double Top { get { return _Y; } }
		public double Right { get { return _X + _Width; } }
		public double Bottom { get { return _Y + _Height; } }
		public Point Location { get { return new Point(_X, _Y); } }
		public Size Size { get { return new Size(_Width, _Height); } }
		public Point TopLeft { get { return Location; } }
		public Point BottomRight { get { return new Point(Right, Bottom); } }
		public bool IsEmpty { get { return _Width < 0 || _Height < 0; } }
		public Rect Offset(Point offset) {
			if(IsEmpty) return this;
			return new Rect(_X + offset.X, _Y + offset.Y, _Width, _Height);
		}
		public Rect Combine(Rect rect) {
			if(IsEmpty) return rect;
			if(rect.IsEmpty) return this;
			double left = Math.Min(Left, rect.Left);
			double top = Math.Min(Top, rect.Top);
			return new Rect(left, top, Math.Max(Right, rect.Right) - left, Math.Max(Bottom, rect.Bottom) - top);
		}
		/// <summary>
		/// Grows this rectangle by width on the left and right and by height on the top and bottom.
		/// </summary>
		public void Inflate(double width, double height) {
			if(IsEmpty) return;
			_X -= width;
			_Y -= height;
			_Width += 2 * width;
			_Height += 2 * height;
			if(_Width < 0 || _Height < 0) this = Empty;
		}
		public bool IntersectsWith(Rect rect) {
			if(IsEmpty || rect.IsEmpty) return false;
			return rect.Left <= Right && rect.Right >= Left && rect.Top <= Bottom && rect.Bottom >= Top;
		}
		public bool Contains(Rect rect) {
			if(IsEmpty || rect.IsEmpty) return false;
			return Left <= rect.Left && Top <= rect.Top && rect.Right <= Right && rect.Bottom <= Bottom;
		}
		public T ConvertTo<T>() {
			return PlatformEngine.ConvertBack<T>(this);
		}
		public static T ConvertTo<T>(Rect rect) {
			return rect.ConvertTo<T>();
		}
		public static Rect ConvertFrom(object value) {
			return (Rect)PlatformEngine.ConvertFromObject(value);
		}
		public static bool operator ==(Rect a, Rect b) {
			return a._X == b._X && a._Y == b._Y && a._Width == b._Width && a._Height == b._Height;
		}
		public static bool operator !=(Rect a, Rect b) {
			return !(a == b);
		}
		public override bool Equals(object obj) {
			return obj is Rect && (Rect)obj == this;
		}
		public override int GetHashCode() {
			return _X.GetHashCode() ^ _Y.GetHashCode() ^ _Width.GetHashCode() ^ _Height.GetHashCode();
		}
		public override string ToString() {
			return IsEmpty ? "Empty" : string.Format("{0},{1},{2},{3}", _X, _Y, _Width, _Height);
		}
	}

	public struct Color {
		byte _A;
		byte _R;
		byte _G;
		byte _B;
		public static readonly Color Zero = new Color();
		Color(byte a, byte r, byte g, byte b) {
			_A = a;
			_R = r;
			_G = g;
			_B = b;
		}
		public byte A { get { return _A; } }
		public byte R { get { return _R; } }
		public byte G { get { return _G; } }
		public byte B { get { return _B; } }
		static byte ToByte(int value, string name) {
			if(value < 0 || value > 255)
				throw new ArgumentException(string.Format("Value of '{0}' is not valid for '{1}'; it must lie between 0 and 255.", value, name));
			return (byte)value;
		}
		public static Color FromArgb(int alpha, int red, int green, int blue) {
			return new Color(ToByte(alpha, "alpha"), ToByte(red, "red"), ToByte(green, "green"), ToByte(blue, "blue"));
		}
		public static Color FromArgb(int alpha, Color baseColor) {
			return new Color(ToByte(alpha, "alpha"), baseColor._R, baseColor._G, baseColor._B);
		}
		public T ConvertTo<T>() {
			return PlatformEngine.ConvertBack<T>(this);
		}
		public static bool operator ==(Color a, Color b) {
			return a._A == b._A && a._R == b._R && a._G == b._G && a._B == b._B;
		}
		public static bool operator !=(Color a, Color b) {
			return !(a == b);
		}
		public override bool Equals(object obj) {
			return obj is Color && (Color)obj == this;
		}
		public override int GetHashCode() {
			return (_A << 24) | (_R << 16) | (_G << 8) | _B;
		}
		public override string ToString() {
			return string.Format("A={0}, R={1}, G={2}, B={3}", _A, _R, _G, _B);
		}
	}

	public static class Colors {
		public static Color Red { get { return Color.FromArgb(255, 255, 0, 0); } }
		public static Color Transparent { get { return Color.FromArgb(0, 255, 255, 255); } }
	}
}
