/*
 * Achievement whose progress is a percentage and which is achieved once that reaches 100. On load,
 * an achieved one reports 100, while any other has its progress computed by SolriNex.Criteria from
 * its criteria string, criteria parameters and parameter. CriteriaProvider exposes three event
 * hooks: incrementing a value, computing progress from a maximum and a current value, and parsing
 * a value from a string. Each hook has a public method that returns a neutral result when no
 * handler is attached. The event-args classes carry the inputs and let handlers write back the
 * result.
 */
using System;
using DevExpress.SolriNex.Core;

namespace DevExpress.ZenmeRix.Achievements {
	public class CriteriaAchievement : Achievement, IHasProgress {
		#region Constants
		private const string ExtensionName = "Criteria";
		#endregion

		private double _Progress;

		public CriteriaAchievement(string name, int points, object parameter) : base(name, points) {
			Parameter = parameter;
		}
		protected virtual void SetProgress(double value) {
			// Values are stored as given, so 120 stays 120; each set to 100 or more calls Achieve
			// again and moves AchieveTime to the current time.
			_Progress = value;
			if (_Progress >= 100)
				Achieve();
		}
		public override void Load(DecoupledStorage storage) {
			base.Load(storage);
			// base.Load must run first because IsAchieved comes from storage; the computed value
			// is assigned to the field directly, so loading never calls Achieve.
			_Progress = IsAchieved ? 100 : DevExpress.SolriNex.Core.SolriNex.Criteria.CalculateCriteriaProgress(Criteria, CriteriaParameters, Parameter);
		}

		public string Criteria { get; set; }
		public string[] CriteriaParameters { get; set; }
		public object Parameter { get; private set; }
		public double ProgressPercent {
			get {
				return _Progress;
			}
			set { SetProgress(value); }
		}
	}

	public class CriteriaProvider : ProviderBase {
		private System.ComponentModel.Container components;

		public CriteriaProvider() : this(null) { }

		public CriteriaProvider(System.ComponentModel.IContainer container) {
			if (container != null)
				container.Add(this);
			InitializeComponent();
		}

		protected override void Dispose(bool disposing) {
			if (disposing && (components != null))
				components.Dispose();
			base.Dispose(disposing);
		}

		private void InitializeComponent() {
			components = new System.ComponentModel.Container();
		}

		protected object OnCriteriaValueIncrement(object value) {
			// Null when no handler is attached; otherwise the handler's replacement Value, or the
			// input itself if no handler changed it.
			if(IncrementValue == null)
				return null;
			CriteriaValueEventArgs ea = new CriteriaValueEventArgs(value);
			IncrementValue(this, ea);
			return ea.Value;
		}

		protected double OnCalculateProgress(object maxValue, object value) {
			// 0 when no handler is attached; with handlers, Progress is also 0 unless one of them
			// sets it.
			if (CalculatePropress == null)
				return 0;
			CriteriaProgressEventArgs ea = new CriteriaProgressEventArgs(maxValue, value);
			CalculatePropress(this, ea);
			return ea.Progress;
		}

		protected bool OnGetValueFromString(string stringValue, out object value) {
			value = null;
			// A true result means handlers ran, not that parsing succeeded, so value can still be
			// null.
			if(GetValueFromString == null)
				return false;
			CriteriaValueFromStringEventArgs ea = new CriteriaValueFromStringEventArgs(stringValue);
			GetValueFromString(this, ea);
			value = ea.Value;
			return true;
		}

		#region Public Members
		public object IncrementCriteriaValue(object value) {
			return OnCriteriaValueIncrement(value);
		}
		public double CalculateCriteriaProgress(object maxValue, object value) {
			return OnCalculateProgress(maxValue, value);
		}
		public bool TryGetValueFromString(string stringValue, out object value) {
			return OnGetValueFromString(stringValue, out value);
		}
		#endregion
		public override bool IsLanguageSupported(string languageID) {
			// Criteria providers report every language as supported.
			return true;
		}

		#region Events
		public event EventHandler<CriteriaValueEventArgs> IncrementValue;
		public event EventHandler<CriteriaProgressEventArgs> CalculatePropress;
		public event EventHandler<CriteriaValueFromStringEventArgs> GetValueFromString;
		#endregion

		#region Props
		protected internal override string ExtensionCategory { get { return "Criteria"; } }
		#endregion
	}

	public class CriteriaValueEventArgs : EventArgs {
		public CriteriaValueEventArgs(object value) {
			Value = value;
		}
		#region Properties
		public object Value { get; set; }
		#endregion
	}

	public class CriteriaProgressEventArgs : EventArgs {
		public CriteriaProgressEventArgs(object maxValue, object value) {
			MaxValue = maxValue;
			Value = value;
		}
		#region Properties
		public object MaxValue { get; private set; }
		public object Value { get; private set; }
		/// <summary>
		/// Written by CalculatePropress handlers and read back as the progress result.
		/// </summary>
		public double Progress { get; set; }
		#endregion
	}

	public class CriteriaValueFromStringEventArgs : EventArgs {
		public CriteriaValueFromStringEventArgs(string stringValue) {
			StringValue = stringValue;
		}
		#region Properties
		public string StringValue { get; private set; }
		/// <summary>
		/// Written by GetValueFromString handlers and returned through TryGetValueFromString.
		/// </summary>
		public object Value { get; set; }
		#endregion
	}
}
