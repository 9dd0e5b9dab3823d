using System;
using System.IO;
using System.Windows.Forms;

namespace DevExpress.ZenmeRix.Decompiler {
	/// <summary>
	/// Asks the user for the file of an assembly that could not be found: the assembly's name,
	/// a path box that starts in the given folder, Browse, OK and Cancel. OK is enabled only for
	/// an existing file.
	/// </summary>
	public class AssemblyFileSelector : Form {
		readonly TextBox _Path = new TextBox();
		readonly Button _Ok = new Button();
		readonly string _Folder;
		public AssemblyFileSelector(string assemblyName, string folder) {
			_Folder = folder;
			Text = "Locate assembly";
			FormBorderStyle = FormBorderStyle.FixedDialog;
			StartPosition = FormStartPosition.CenterScreen;
			MinimizeBox = MaximizeBox = false;
			ClientSize = new System.Drawing.Size(480, 110);
			Label label = new Label { Text = "Where is " + assemblyName + "?", AutoEllipsis = true, Left = 10, Top = 10, Width = 460 };
			_Path.SetBounds(10, 40, 370, 23);
			_Path.TextChanged += delegate { _Ok.Enabled = File.Exists(_Path.Text); };
			Button browse = new Button { Text = "Browse...", Left = 390, Top = 39, Width = 80 };
			browse.Click += delegate { Browse(assemblyName); };
			_Ok.Text = "OK";
			_Ok.SetBounds(310, 75, 75, 25);
			_Ok.DialogResult = DialogResult.OK;
			_Ok.Enabled = false;
			Button cancel = new Button { Text = "Cancel", Left = 395, Top = 75, Width = 75, DialogResult = DialogResult.Cancel };
			Controls.AddRange(new Control[] { label, _Path, browse, _Ok, cancel });
			AcceptButton = _Ok;
			CancelButton = cancel;
		}
		void Browse(string assemblyName) {
			using (OpenFileDialog dialog = new OpenFileDialog()) {
				dialog.Filter = "Assemblies (*.dll;*.exe)|*.dll;*.exe|All files (*.*)|*.*";
				if (!string.IsNullOrEmpty(_Folder) && Directory.Exists(_Folder))
					dialog.InitialDirectory = _Folder;
				dialog.Title = assemblyName;
				if (dialog.ShowDialog(this) == DialogResult.OK)
					_Path.Text = dialog.FileName;
			}
		}
		public string AssemblyPath { get { return _Path.Text; } }
	}
}
