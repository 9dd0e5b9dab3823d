/*
 * Runs the viewer's client script in a node process against a hand-made DOM and checks what it
 * prints. RunNode fails the test with node's error output on a non-zero exit and returns standard
 * output. Quote turns the result JSON and the two script paths into string literals the script can
 * hold.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using DevExpress.XtraDashboard.Web.Controls;
using DevExpress.XtraDashboard.Web.Native;
using Xunit;

// The viewer's client script under node: a click sends the callback the viewer reads, and a callback result as the viewer writes it updates the panes.
public class ClientScriptTests {
	/// <summary>
	/// The Guid keeps concurrent runs apart, and the finally deletes the file even when the
	/// exit-code assertion throws.
	/// </summary>
	static string RunNode(string script) {
		string file = Path.Combine(Path.GetTempPath(), "dbv-" + Guid.NewGuid() + ".js");
		File.WriteAllText(file, script);
		try {
			ProcessStartInfo start = new ProcessStartInfo("node", "\"" + file + "\"") { UseShellExecute = false, RedirectStandardOutput = true, RedirectStandardError = true };
			using(Process node = Process.Start(start)) {
				string output = node.StandardOutput.ReadToEnd();
				string errors = node.StandardError.ReadToEnd();
				node.WaitForExit();
				Assert.True(node.ExitCode == 0, errors);
				return output;
			}
		} finally {
			File.Delete(file);
		}
	}

	[Fact]
	public void AClickSendsTheActionAndTheResultUpdatesThePanes() {
		string root = SalesSession.Root;
		JSValues result = new JSValues();
		// The result item's last argument is script for the client to evaluate; its affected items
		// and selected value come back as the pane's AffectedItemNames and SelectedValue.
		result["items"] = new List<DashboardCallbackResultItem> {
			new DashboardCallbackResultItem("regions", "viewer_root_dashboardItem_regions", null, new DashboardToolbarCallbackResultItem(true, -1), "window.evaluated = 'grid';") {
				NewAffectedItems = new Dictionary<string, string[]> { { "SETMASTERFILTER", new[] { "years" } } }, SelectedValue = new object[] { "North" } }
		};
		result["callbackNumber"] = 1;
		// Fake elements are cached by id and start with the classes 'dxm-item dxm-disabled';
		// callBack is replaced so each argument is printed instead of posted.
		string output = RunNode(@"
var vm = require('vm'), fs = require('fs');
var elements = {};
function element(id) { return elements[id] || (elements[id] = { id: id, innerHTML: '', className: 'dxm-item dxm-disabled', querySelector: function(s) { return s.indexOf('itemClearFilter') >= 0 ? element('clear') : null; } }); }
global.window = global;
global.document = { getElementById: element };
vm.runInThisContext(fs.readFileSync(" + Quote(Path.Combine(root, "stubs", "DevExpress.Web", "Scripts", "Core.js")) + @", 'utf8'));
vm.runInThisContext(fs.readFileSync(" + Quote(Path.Combine(root, "033_DevExpressXtraDashboardWeb", "src", "Scripts", "DashboardView.js")) + @", 'utf8'));
var view = new ASPxClientDashboardView('viewer');
view.oid = 'a0b1';
view.panes = { regions: { ClientControlID: 'viewer_root_dashboardItem_regions', ContainerControlID: 'viewer_root_dashboardItem_regions_Content' } };
view.InlineInitialize();
view.callBack = function(arg) { console.log(arg); };
aspxDBVSelect('viewer_root_dashboardItem_regions', 'regions', false, true, 0, 'North');
aspxDBVToolbarItemClick({ name: 'viewer_root_dashboardItem_regions_Menu' }, { item: { name: 'itemClearFilter' } }, 'regions', '0');
view.OnCallback(" + Quote(result.ToJSON()) + @");
console.log(window.evaluated, view.panes.regions.AffectedItemNames.SETMASTERFILTER[0], view.panes.regions.SelectedValue[0], element('clear').className);
");
		string[] lines = output.Trim().Split('\n');
		// The select passes the number 0 as context and gets Number 1; the toolbar click passes
		// the string '0' and gets Number 2.
		Assert.Equal("{\"Oid\":\"a0b1\",\"Name\":\"regions\",\"Value\":\"North\",\"Task\":\"SETMASTERFILTER\",\"Number\":1,\"Context\":0,\"Index\":null}", lines[0]);
		Assert.Equal("{\"Oid\":\"a0b1\",\"Name\":\"regions\",\"Value\":null,\"Task\":\"CLEARMASTERFILTER\",\"Number\":2,\"Context\":\"0\",\"Index\":null}", lines[1]);
		// The item's script set window.evaluated, and the clear element lost dxm-disabled once the
		// result was applied.
		Assert.Equal("grid years North dxm-item", lines[2]);
	}
	static string Quote(string text) {
		return DevExpress.Web.ASPxClasses.Internal.HtmlConvertor.ToJSON(text);
	}
}
