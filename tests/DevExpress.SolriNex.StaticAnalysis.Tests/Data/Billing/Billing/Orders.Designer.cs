namespace Billing {
	partial class Orders {
	}
}
