// Stand-in for the control library's client core: the client control base, callbacks through the page, JSON of values, touch scrolling, splitter and menu events.
function ASPxClientControl(name) {
	this.name = name;
	ASPxClientControl.controls[name] = this;
}
ASPxClientControl.controls = {};
ASPxClientControl.prototype.InlineInitialize = function() { };
ASPxClientControl.prototype.CreateCallback = function(arg) { if(this.callBack) this.callBack(arg); };
ASPxClientControl.prototype.OnCallback = function(result) { };
ASPxClientControl.prototype.OnCallbackError = function(message) { if(window.console) console.error(message); };
function aspxCallback(result, name) {
	var control = ASPxClientControl.controls[name];
	if(control) control.OnCallback(result);
}
function aspxCallbackError(message, name) {
	var control = ASPxClientControl.controls[name];
	if(control) control.OnCallbackError(message);
}
// Dates go as "new Date(y,m,d,h,mi,s,ms)", which the server's JSON reader takes back.
function _aspxToJson(value) {
	if(value === null || value === undefined) return "null";
	if(value instanceof Date)
		return "new Date(" + [value.getFullYear(), value.getMonth(), value.getDate(), value.getHours(), value.getMinutes(), value.getSeconds(), value.getMilliseconds()].join(",") + ")";
	if(value instanceof Array) {
		var items = [];
		for(var i = 0; i < value.length; i++) items.push(_aspxToJson(value[i]));
		return "[" + items.join(",") + "]";
	}
	if(typeof(value) == "object") {
		var fields = [];
		for(var key in value)
			if(value.hasOwnProperty(key) && typeof(value[key]) != "function") fields.push(JSON.stringify(key) + ":" + _aspxToJson(value[key]));
		return "{" + fields.join(",") + "}";
	}
	return JSON.stringify(value);
}
var ASPxClientTouchUI = {
	makeScrollableIfRequired: function(element) {
		if(element) element.style.overflow = "auto";
		return element;
	}
};
function aspxSplitterInit(id, paneResized) {
	var splitter = document.getElementById(id);
	if(!splitter) return;
	function raise() {
		var panes = splitter.querySelectorAll("[data-pane]");
		for(var i = 0; i < panes.length; i++) {
			var name = panes[i].getAttribute("data-pane");
			if(name) paneResized(splitter, { pane: { name: name.replace(/ /g, "_"), element: panes[i] } });
		}
	}
	window.addEventListener("resize", raise);
}
function aspxMenuItemClick(element, menuId, itemClick) {
	if(element.className.indexOf("dxm-disabled") >= 0 || !itemClick) return;
	var menu = document.getElementById(menuId);
	var event = window.event;
	if(event) event.stopPropagation();
	itemClick({ name: menuId, GetMainElement: function() { return menu; } }, { item: { name: element.getAttribute("data-name"), element: element } });
}
