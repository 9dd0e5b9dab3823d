/*
 * Holds the GDI layers of a text view twice: by name for lookup, and in registration order for
 * drawing. Render, RefreshVisuals, ValidateClipRegion and Close reach every layer in the order the
 * layers were registered.
 */
using System.Collections.Generic;
using DevExpress.SolriNex.Core;

namespace DevExpress.ZenmeRix.Gdi.TextViews
{
    #region GdiLayerManager
    internal class GdiLayerManager 
    {
        private List<GdiLayerBase> _LayerList;
        private Dictionary<string, GdiLayerBase> _Layers;

        public GdiLayerManager()
        {
            _LayerList = new List<GdiLayerBase>();
            _Layers = new Dictionary<string, GdiLayerBase>();
        }


        public void RegisterLayer(GdiLayerBase layer)
        {
            if (layer == null) return;
            // Dictionary.Add throws on a name that is already registered. That happens before the
            // list is touched, so the two collections stay in step.
            _Layers.Add(layer.Name, layer);
            _LayerList.Add(layer);
        }



        public void UnRegisterLayer(GdiLayerBase layer)
        {
            if (layer == null) return;
            // Removal is keyed by name, and an unknown name does nothing.
            if (!_Layers.ContainsKey(layer.Name)) return;
            _Layers.Remove(layer.Name);
            _LayerList.Remove(layer);
        }


        /// <summary>
        /// Looks the layer up and removes it. If no layer has the name, the lookup gives null and
        /// the removal does nothing.
        /// </summary>
        public void UnRegisterLayer(string name)
        {
            if (name == null) name = string.Empty;
            GdiLayerBase layer = GetLayer(name);
            UnRegisterLayer(layer);
        }



        public GdiLayerBase GetLayer(string name)
        {
            if (name == null) name = string.Empty;
            GdiLayerBase layer;
            if (_Layers.TryGetValue(name, out layer))
                return layer;
            return null;
        }


        public void Render(string layerName, EditorPaintEventArgs ea)
        {
            GdiLayerBase layer = GetLayer(layerName);
            if (layer != null) 
                layer.Render(ea);
        }

        public void Render(EditorPaintEventArgs ea)
        {
            foreach (GdiLayerBase layer in _LayerList)
                layer.Render(ea);
        }

        public void RefreshVisuals()
        {
            foreach (GdiLayerBase layer in _LayerList)
                layer.RefreshVisuals();
        }

        public void ValidateClipRegion(EditorValidateClipRegionEventArgs validateClipRegionArgs)
        {
            foreach (GdiLayerBase layer in _LayerList)
                layer.ValidateClipRegion(validateClipRegionArgs);
        }

        public IEnumerable<GdiLayerBase> Layers
        {
            // Returns a copy, so callers may register or unregister layers while iterating it.
            get { return _LayerList.ToArray(); }
        }

        /// <summary>
        /// Each layer is closed before both collections are emptied.
        /// </summary>
        public void Close()
        {
            foreach (GdiLayerBase layer in _LayerList)
                layer.Close();
            _Layers.Clear();
            _LayerList.Clear();
        }
    }
    #endregion
}
