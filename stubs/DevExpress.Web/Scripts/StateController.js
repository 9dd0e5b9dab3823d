// Stand-in for the control library's state controller script: hover and selected marks on elements.
var aspxStateController = {
	setHover: function(element, hover) { if(element) element.classList.toggle("dxHover", !!hover); },
	setSelected: function(element, selected) { if(element) element.classList.toggle("dxSelected", !!selected); }
};
