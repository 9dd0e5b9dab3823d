/*
 * Helpers for rendering dashboard viewer items. DashboardRenderHelper resolves images through the
 * viewer's Images for the current page and design mode. DashboardSelectedRowFinder scans rows
 * through a callback for the first one matching the selected values. ASPxDashboardTitleControl
 * renders an item's caption and a drill-up button. Using the render helper, it shows an image, and
 * when drill-up is active it wraps the image in a javascript link to aspxDBVPerformDrillUp
 * carrying the client ID, the item name and the item's context.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Text;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.Web.ASPxClasses;
using DevExpress.Web.ASPxClasses.Internal;
using DevExpress.XtraDashboard.Web.Native;
using DevExpress.DashboardCommon.Localization;
using DevExpress.Web;

namespace DevExpress.XtraDashboard.Web.Rendering {
	public class DashboardRenderHelper {
		ASPxDashboardViewer viewer;
		public DashboardRenderHelper(ASPxDashboardViewer viewer) {
			this.viewer = viewer;
		}
		protected ASPxDashboardViewer Viewer {
			get { return viewer; }
		}
		protected DashboardViewerImages Images {
			get {
				return Viewer.Images;
			}
		}
		public void AssignImageToControl(string imageName, Image image) {
			// Passing DesignMode lets the image properties be applied differently in the designer.
			Images.GetImageProperties(Viewer.Page, imageName).AssignToControl(image, Viewer.DesignMode);
		}
		public string GetImageUrl(string imageName) {
			return Images.GetImageProperties(Viewer.Page, imageName).Url;
		}
	}

	public class DashboardSelectedRowFinder {
		GetDashboardRowSelectedValues callback;
		public DashboardSelectedRowFinder(GetDashboardRowSelectedValues callback) {
			this.callback = callback;
		}
		/// <summary>
		/// Returns -1 when there is no callback, no selected values or no rows, or when nothing
		/// matches; otherwise the first matching row wins. With selectedValues {"A"}, where
		/// callback(0) is "B" and callback(1) is "A", the result is 1.
		/// </summary>
		public int FindRow(object[] selectedValues, int rowCount) {
			if(callback == null ||  selectedValues == null || selectedValues.Length == 0 || rowCount == 0)
				return -1;
			for(int row = 0; row < rowCount; row++) {
				if(AreObjectsEqual(selectedValues, callback(row)))
					return row;
			}
			return -1;
		}
		bool AreObjectsEqual(object[] selectedValues, object values) {
			// A single selected value is compared with the callback's object itself; several
			// values require an IList that is compared element by element, and a non-list result
			// never matches.
			if(selectedValues.Length == 1)
				return Object.Equals(selectedValues[0], values);
			IList valuesAsList = values as IList;
			if(valuesAsList == null)
				return false;
			for(int i = 0; i < valuesAsList.Count; i++)
				if(!Object.Equals(selectedValues[i], valuesAsList[i]))
					return false;
			return true;
		}
	}

	public class ASPxDashboardTitleControl : ASPxInternalWebControl {
		const string CssClassName = "dxdbHeader";
		const string headerTextClassName = "dxdbHeaderText";
		const string headerDrillUpClassName = "dxdbHeaderDrillUp";
		DashboardItemViewModel item;
		DashboardRenderHelper renderHelper;
		public ASPxDashboardTitleControl(DashboardItemViewModel item, DashboardRenderHelper renderHelper) {
			this.item = item;
			this.renderHelper = renderHelper;
		}
		protected DashboardItemViewModel Item {
			get { return item; }
		}
		protected DashboardRenderHelper RenderHelper {
			get { return renderHelper; }
		}
		protected DataDashboardItemViewModel DataItem {
			get { return item as DataDashboardItemViewModel; }
		}
		protected override void CreateControlHierarchy() {
			WebControl captionDiv = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
			captionDiv.CssClass = headerTextClassName;
			captionDiv.Controls.Add(new Literal { Text = item.Caption });
			this.Controls.Add(captionDiv);
			// The drill-up state decides both the button's classes and whether an image is
			// rendered.
			ButtonState drillUpEnabled = DashboardItemHelper.GetDrillUpState(item);
			WebControl drillUpDiv = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
			// The 16x16 drill-up div is added in every state; only its classes and content vary.
			drillUpDiv.Width = Unit.Pixel(16);
			drillUpDiv.Height = Unit.Pixel(16);
			drillUpDiv.CssClass = headerDrillUpClassName;
			this.Controls.Add(drillUpDiv);
			if (drillUpEnabled != ButtonState.Hidden) {
				// Disabled adds "dxm-disabled"; any other visible state adds the enabled class.
				drillUpDiv.CssClass += " dxm-item " + (drillUpEnabled == ButtonState.Disabled ? "dxm-disabled" : "dxdbHeaderDrillUp-enabled");
				drillUpDiv.Controls.Add(CreateImage("dbvDrillUp", "aspxDBVPerformDrillUp", drillUpEnabled, DashboardLocalizer.GetString(DashboardStringId.Tooltip_DashboardItemDrillUp)));
			}
			// The header class is set only when there is a caption or a visible drill-up button.
			if (!string.IsNullOrEmpty(item.Caption) || drillUpEnabled != ButtonState.Hidden)
				CssClass = CssClassName;
		}
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
		protected override bool HasRootTag() {
			return true;
		}
		protected WebControl CreateImage(string imageName, string funcName, ButtonState buttonState, string tooltip) {
			Image image = RenderUtils.CreateImage();
			RenderHelper.AssignImageToControl(imageName, image);
			// A disabled button is just the image, with no tooltip, pointer cursor or link.
			if (buttonState != ButtonState.Active)
				return image;
			image.ToolTip = tooltip;
			RenderUtils.SetCursor(image, RenderUtils.GetPointerCursor());
			HyperLink link = new HyperLink();
			// Carries the data item's context as JSON; non-data items pass an empty string.
			string filters = DataItem != null ? HtmlConvertor.ToJSON(DataItem.Context) : string.Empty;
			if(buttonState == ButtonState.Active)
				link.NavigateUrl = string.Format("javascript:{0}{1}", funcName, "('" + this.ClientID + "', '" + item.Name + "'," + filters + ")");
			link.Controls.Add(image);
			return link;
		}
	}
}
