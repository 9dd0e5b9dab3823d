var total = 0;
var count = 0;

function addItem(price) {
	var total = price;
	this.last = price;
	count = count + 1;
	return total;
}

function report() {
	var lines = { first: total, second: count };
	var inner = function () {
		var total = 1;
		return total;
	};
	return lines;
}
