// Client side of the dashboard viewer: the viewer and pivot client objects, and the aspxDBV* functions the item scripts call.
var jsDXControlInit = false;

function ASPxClientDashboardView(name) {
	ASPxClientControl.call(this, name);
	this.oid = null;
	this.panes = {};
	this.callbackNumber = 0;
	this.lastCallbackNumber = 0;
}
ASPxClientDashboardView.prototype = Object.create(ASPxClientControl.prototype);
ASPxClientDashboardView.prototype.constructor = ASPxClientDashboardView;
ASPxClientDashboardView.views = [];
ASPxClientDashboardView.prototype.InlineInitialize = function() {
	ASPxClientDashboardView.views.push(this);
};
// The viewer whose pane holds the element with the given id (an item control, its title or its container).
ASPxClientDashboardView.findByElementId = function(id) {
	var views = ASPxClientDashboardView.views;
	for(var i = 0; i < views.length; i++)
		for(var name in views[i].panes) {
			var pane = views[i].panes[name];
			if(pane.ClientControlID == id || pane.TitleControlID == id || pane.ContainerControlID == id)
				return views[i];
		}
	return views.length == 1 ? views[0] : null;
};
ASPxClientDashboardView.prototype.performAction = function(task, itemName, value, context, index) {
	this.callbackNumber++;
	var arg = { Oid: this.oid, Name: itemName, Value: value === undefined ? null : value, Task: task, Number: this.callbackNumber,
		Context: context === undefined ? null : context, Index: index === undefined ? null : index };
	this.CreateCallback(_aspxToJson(arg));
};
// Applies the items of a callback result; an answer older than the last applied one is dropped.
ASPxClientDashboardView.prototype.OnCallback = function(resultText) {
	if(!resultText) return;
	var result = eval("(" + resultText + ")");
	if(result.callbackNumber < this.lastCallbackNumber) return;
	this.lastCallbackNumber = result.callbackNumber;
	if(result.oid) this.oid = result.oid;
	for(var i = 0; i < result.items.length; i++) {
		var item = result.items[i];
		var pane = this.panes[item.ItemName] || (this.panes[item.ItemName] = { ClientControlID: item.Id });
		if(item.TitleResult !== null && item.TitleResult !== undefined && pane.TitleControlID) {
			var title = document.getElementById(pane.TitleControlID);
			if(title) title.innerHTML = item.TitleResult;
		}
		if(item.Result !== null && item.Result !== undefined) {
			var content = document.getElementById(item.Id);
			if(content) content.innerHTML = item.Result;
		}
		if(item.Eval) eval(item.Eval);
		if(item.NewAffectedItems) pane.AffectedItemNames = item.NewAffectedItems;
		if(item.SelectedValue !== undefined) pane.SelectedValue = item.SelectedValue;
		if(item.MenuResult && pane.ContainerControlID) {
			var container = document.getElementById(pane.ContainerControlID);
			var clear = container ? container.querySelector("[data-name='itemClearFilter']") : null;
			if(clear) clear.className = "dxm-item" + (item.MenuResult.IsMasterFilterActive ? "" : " dxm-disabled");
		}
	}
};

function ASPxClientDashboardPivotControl(name) {
	ASPxClientControl.call(this, name);
}
ASPxClientDashboardPivotControl.prototype = Object.create(ASPxClientControl.prototype);
ASPxClientDashboardPivotControl.prototype.constructor = ASPxClientDashboardPivotControl;

// A click on an item's element: drill down where the item can, else set its master filter.
function aspxDBVSelect(controlId, itemName, canPerformDrillDown, canSetMasterFilter, context, value) {
	var view = ASPxClientDashboardView.findByElementId(controlId);
	if(!view || value === null || value === undefined) return;
	if(canPerformDrillDown) view.performAction("DRILLDOWN", itemName, value, context);
	else if(canSetMasterFilter) view.performAction("SETMASTERFILTER", itemName, value, context);
}
function aspxDBVPerformDrillUp(titleId, itemName, context) {
	var view = ASPxClientDashboardView.findByElementId(titleId);
	if(view) view.performAction("DRILLUP", itemName, null, context);
}
function aspxDBVToolbarItemClick(s, e, itemName, context) {
	var view = ASPxClientDashboardView.findByElementId(s.name);
	var views = ASPxClientDashboardView.views;
	for(var i = 0; !view && i < views.length; i++)
		if(views[i].panes[itemName]) view = views[i];
	if(!view) return;
	var name = e.item.name;
	if(name == "itemClearFilter")
		view.performAction("CLEARMASTERFILTER", itemName, null, context);
	else if(name.indexOf("subItemContentDesription") == 0)
		view.performAction("SETSELECTEDELEMENTINDEX", itemName, null, context, parseInt(name.substring("subItemContentDesription".length), 10));
}
function aspxDBVControlResize(pane, controlId) {
	var element = document.getElementById(controlId);
	if(!element || !window.jQuery) return;
	var names = ["dxChart", "dxGridView", "dxRangeSelector", "dxWidgetsViewer"];
	for(var i = 0; i < names.length; i++) {
		var instance = jQuery(element).data(names[i]);
		if(instance && instance.render) instance.render();
	}
}
function aspxDBVEqualValues(a, b) {
	if(a instanceof Array || b instanceof Array) {
		if(!(a instanceof Array) || !(b instanceof Array) || a.length != b.length) return false;
		for(var i = 0; i < a.length; i++)
			if(!aspxDBVEqualValues(a[i], b[i])) return false;
		return true;
	}
	if(a instanceof Date && b instanceof Date) return a.getTime() == b.getTime();
	return a == b;
}
// The selected values are one value for each selection member; a single one is the tag itself.
function aspxDBVSelectedTag(values) {
	return values && values.length == 1 ? values[0] : values;
}
function aspxDBVChartSelectPoints(chart, values) {
	var tag = aspxDBVSelectedTag(values);
	var series = chart.getAllSeries();
	for(var i = 0; i < series.length; i++) {
		var points = series[i].getAllPoints();
		for(var j = 0; j < points.length; j++)
			if(aspxDBVEqualValues(points[j].tag, tag)) points[j].select();
	}
}
function aspxDBVChartSelectSeries(chart, values) {
	var tag = aspxDBVSelectedTag(values);
	var series = chart.getAllSeries();
	for(var i = 0; i < series.length; i++)
		if(aspxDBVEqualValues(series[i].tag, tag)) series[i].select();
}
function aspxDBVGridViewSelectValues(grid, values) {
	var count = grid.getRowCount();
	for(var row = 0; row < count; row++) {
		var found = true;
		for(var i = 0; i < values.length && found; i++)
			found = aspxDBVEqualValues(grid.getRowValue(row, values[i].fieldName), values[i].value);
		if(found) { grid.setFocusedIndex(row); return; }
	}
}
function aspxDBVRenderDelta(td, delta) {
	if(!delta) return;
	var arrows = { up: "\u25B2", down: "\u25BC", warning: "!", none: "" };
	var good = delta.type == "none" || delta.text.useDefaultColor ? "" : (delta.hasPositiveMeaning ? "green" : "red");
	td.innerHTML = "";
	var span = document.createElement("span");
	span.style.color = good;
	span.textContent = delta.text.value + " " + (arrows[delta.type] || "");
	td.appendChild(span);
}
function aspxDBVRenderBar(td, text, normalizedValue, zeroPosition) {
	td.innerHTML = "";
	var bar = document.createElement("div");
	var start = Math.min(normalizedValue, zeroPosition), width = Math.abs(normalizedValue - zeroPosition);
	bar.style.cssText = "position:relative;height:14px;background:#eee";
	var fill = document.createElement("div");
	fill.style.cssText = "position:absolute;top:0;bottom:0;background:#5b9bd5;left:" + (start * 100) + "%;width:" + (width * 100) + "%";
	bar.appendChild(fill);
	var label = document.createElement("span");
	label.style.cssText = "position:relative";
	label.textContent = text;
	bar.appendChild(label);
	td.appendChild(bar);
}
function aspxDBVPiesViewerSelectPoints(viewer, tag) {
	aspxDBVPiesViewerClearPointsSelection(viewer);
	var items = viewer.getItems();
	for(var i = 0; i < items.length; i++) {
		var points = items[i].getAllPoints ? items[i].getAllPoints() : [];
		for(var j = 0; j < points.length; j++)
			if(aspxDBVEqualValues(points[j].tag, tag)) points[j].select();
	}
}
function aspxDBVPiesViewerClearPointsSelection(viewer) {
	var items = viewer.getItems();
	for(var i = 0; i < items.length; i++)
		if(items[i].clearSelection) items[i].clearSelection();
}
function aspxDBVFormatPieLabel(e, valueType) {
	switch(valueType) {
		case "Argument": return e.argumentText;
		case "Value": return e.valueText;
		case "Percent": return e.percentText;
		case "ArgumentAndValue": return e.argumentText + ": " + e.valueText;
		case "ValueAndPercent": return e.valueText + " (" + e.percentText + ")";
		case "ArgumentValueAndPercent": return e.argumentText + ": " + e.valueText + " (" + e.percentText + ")";
		default: return "";
	}
}
