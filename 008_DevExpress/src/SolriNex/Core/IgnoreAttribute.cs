using System;

namespace DevExpress.SolriNex.Core
{
	/// <summary>
	/// Marks a method as one that should be ignored.
	/// </summary>
	[AttributeUsage(AttributeTargets.Method)]
	public sealed class IgnoreAttribute : Attribute
	{
		private string _Reason;

		/// <summary>
		/// Creates an IgnoreAttribute with an empty reason.
		/// </summary>
		public IgnoreAttribute()
		{
			SetReason(String.Empty);
		}

		/// <summary>
		/// Creates an IgnoreAttribute with a given reason.
		/// </summary>
		/// <param name="reason">The reason to record with the attribute.</param>
		public IgnoreAttribute(string reason)
		{
			SetReason(reason);
		}

		/// <summary>
		/// Every path that stores a reason goes through here, so Reason never returns null.
		/// </summary>
		private void SetReason(string value)
		{
			_Reason = value;

			// A null reason from the constructor or the setter is stored as String.Empty.
			if (_Reason == null)
			{
				_Reason = String.Empty;
			}
		}

		/// <summary>
		/// The reason that the method should be ignored.
		/// </summary>
		public string Reason
		{
			get
			{
				return _Reason;
			}
			set
			{
				SetReason(value);
			}
		}
	}
}
