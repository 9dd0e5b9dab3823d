/*
 * Defines the sink that visuals render into: it collects drawing actions, binds properties, opens
 * and ends positioned sub-containers, and closes.
 */
#region Using Directives


using DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions;
using DevExpress.ZenmeRix.Platform.Drawing;

#endregion

namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing {
    internal interface IDrawingActionContainter {
        void AddDrawingAction(DrawingAction action);
        void BindProperty(Property p);
        object BeginContainer(Point location, Size size);
        void EndContainer(object container);
        void Close();
    }
}
