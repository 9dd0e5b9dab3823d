/*
 * Gathers mouse and cursor notifications for Tiles and TileVisuals into one component that
 * plug-ins subscribe to. Each event stores its handlers in its own private delegate field through
 * explicit add/remove accessors. A matching On* method checks that field and, when handlers exist,
 * wraps the tile and the editor's event args in a new args object and raises the event with the
 * hub as sender. The one exception is hover, which forwards the caller's sender and args
 * unchanged. The Handles* properties report whether a field has subscribers, and NewTile,
 * TileIsOurs and TileVisualIsOurs link tiles to the hub by reference.
 */
namespace DevExpress.SolriNex.Core
{
    using System.ComponentModel;
    using System.Drawing;
    using DevExpress.ZenmeRix.Adornments;
    /// <summary>
    /// Hidden from the designer toolbox. It is still a Component, so it can sit in a container and
    /// be disposed with it.
    /// </summary>
    [ToolboxItem(false)]
    public class CoreEventHub : Component
    {
        /// <summary>
        /// One backing delegate per event. A null field means no subscribers, which is what every
        /// On* method and Handles* property tests.
        /// </summary>
        TileSetCursorEventHandler tileSetCursorEvent;
        TileMouseEventHandler tileDoubleClickEvent;
        TileMouseEventHandler tileMouseDownEvent;
        TileEventHandler tileMouseEnterEvent;
        TileEventHandler tileMouseLeaveEvent;
        TileVisualMouseEventHandler tileVisualDoubleClickEvent;
        TileVisualMouseEventHandler tileVisualMouseDownEvent;
        TileVisualMouseEventHandler tileVisualMouseEnterEvent;
        TileVisualMouseEventHandler tileVisualMouseLeaveEvent;
        TileVisualMouseEventHandler tileVisualMouseMoveEvent;
        TileVisualMouseEventHandler tileVisualMouseUpEvent;
        TileVisualEventHandler tileVisualMouseHoverEvent;
        public CoreEventHub() : base() { }
        [Category("Tiles"), Description("Occurs when the mouse is over a Tile located inside a TextView. Provides an opportunity for plug-ins to change the cursor.")]
        public event TileSetCursorEventHandler TileSetCursor
        {
            add { tileSetCursorEvent += value; }
            remove { tileSetCursorEvent -= value; }
        }
        /// <summary>
        /// Internal but virtual, so only this assembly calls it while subclasses can still change
        /// how it is raised. A new TileSetCursorEventArgs is built on each call, and only when at
        /// least one handler is attached.
        /// </summary>
        internal virtual void OnTileSetCursor(Tile tile, EditorSetCursorEventArgs ea)
        {
            if (tileSetCursorEvent != null)
                tileSetCursorEvent(this, new TileSetCursorEventArgs(tile, ea));
        }
        [Category("Tiles"), Description("Occurs when the mouse double-clicks on a Tile located inside a TextView. Provides an opportunity for plug-ins to respond to double-clicks in their Tiles.")]
        public event TileMouseEventHandler TileDoubleClick
        {
            add { tileDoubleClickEvent += value; }
            remove { tileDoubleClickEvent -= value; }
        }
        /// <summary>
        /// Public and virtual, unlike the enter and leave raisers, so outside code can raise or
        /// override double-click dispatch. Handlers receive this hub as sender and the tile paired
        /// with the original editor args.
        /// </summary>
        public virtual void OnTileDoubleClick(Tile tile, EditorMouseEventArgs ea)
        {
            if (tileDoubleClickEvent != null)
                tileDoubleClickEvent(this, new TileMouseEventArgs(tile, ea));
        }
        [Category("Tiles"), Description("Occurs when the mouse clicked on a Tile located inside a TextView. Provides an opportunity for plug-ins to respond to clicks in their Tiles.")]
        public event TileMouseEventHandler TileMouseDown
        {
            add { tileMouseDownEvent += value; }
            remove { tileMouseDownEvent -= value; }
        }
        /// <summary>
        /// Works the same way as OnTileDoubleClick. A tile may be null here, because the args
        /// simply carry whatever the caller passed.
        /// </summary>
        public virtual void OnTileMouseDown(Tile tile, EditorMouseEventArgs ea)
        {
            if (tileMouseDownEvent != null)
                tileMouseDownEvent(this, new TileMouseEventArgs(tile, ea));
        }
        [Category("Tiles"), Description("Occurs when the mouse enters a Tile. Provides an opportunity for plug-ins to invalidate (and later repaint) their Tiles.")]
        public event TileEventHandler TileMouseEnter
        {
            add { tileMouseEnterEvent += value; }
            remove { tileMouseEnterEvent -= value; }
        }
        /// <summary>
        /// Internal and not virtual, so subclasses cannot intercept enter and leave the way they
        /// can with clicks. These events carry only the tile and no editor mouse args.
        /// </summary>
        internal void OnTileMouseEnter(Tile tile)
        {
            if (tileMouseEnterEvent != null)
                tileMouseEnterEvent(this, new TileEventArgs(tile));
        }
        [Category("Tiles"), Description("Occurs when the mouse leaves a Tile. Provides an opportunity for plug-ins to invalidate (and later repaint) their Tiles.")]
        public event TileEventHandler TileMouseLeave
        {
            add { tileMouseLeaveEvent += value; }
            remove { tileMouseLeaveEvent -= value; }
        }
        internal void OnTileMouseLeave(Tile tile)
        {
            if (tileMouseLeaveEvent != null)
                tileMouseLeaveEvent(this, new TileEventArgs(tile));
        }

        /// <summary>
        /// Lets internal callers find out whether anyone listens before doing work for an event.
        /// Only five Tile events and the TileVisual hover event have such a check.
        /// </summary>
        internal bool HandlesTileMouseDown { get { return tileMouseDownEvent != null; } }
        internal bool HandlesTileDoubleClick { get { return tileDoubleClickEvent != null; } }
        internal bool HandlesTileSetCursor { get { return tileSetCursorEvent != null; } }
        internal bool HandlesTileMouseEnter { get { return tileMouseEnterEvent != null; } }
        internal bool HandlesTileMouseLeave { get { return tileMouseLeaveEvent != null; } }
        internal bool HandlesTileVisualMouseHover { get { return tileVisualMouseHoverEvent != null; } }

        /// <summary>
        /// Hands this hub to the Tile constructor, so a tile made here can later be recognised by
        /// TileIsOurs. Override it to create a derived Tile type.
        /// </summary>
        public virtual Tile NewTile(Rectangle bounds, object obj)
        {
            return new Tile(this, bounds, obj);
        }
        /// <summary>
        /// Casting both sides to object forces a reference comparison, skipping any == overload on
        /// the owner's type. A null tile returns false rather than throwing.
        /// </summary>
        public virtual bool TileIsOurs(Tile tile)
        {
            return tile != null && (object)tile.Owner == (object)this;
        }
        [Category("TileVisuals"), Description("Occurs when the mouse double-clicks on a Tile located inside a TextView. Provides an opportunity for plug-ins to respond to double-clicks in their Tiles.")]
        public event TileVisualMouseEventHandler TileVisualDoubleClick
        {
            add { tileVisualDoubleClickEvent += value; }
            remove { tileVisualDoubleClickEvent -= value; }
        }
        [Category("TileVisuals"), Description("Occurs when the mouse clicked on a Tile located inside a TextView. Provides an opportunity for plug-ins to respond to clicks in their Tiles.")]
        public event TileVisualMouseEventHandler TileVisualMouseDown
        {
            add { tileVisualMouseDownEvent += value; }
            remove { tileVisualMouseDownEvent -= value; }
        }
        [Category("TileVisuals"), Description("Occurs when the mouse enters a Tile.")]
        public event TileVisualMouseEventHandler TileVisualMouseEnter
        {
            add { tileVisualMouseEnterEvent += value; }
            remove { tileVisualMouseEnterEvent -= value; }
        }
        [Category("TileVisuals"), Description("Occurs when the mouse leaves a Tile.")]
        public event TileVisualMouseEventHandler TileVisualMouseLeave
        {
            add { tileVisualMouseLeaveEvent += value; }
            remove { tileVisualMouseLeaveEvent -= value; }
        }
        [Category("TileVisuals"), Description("Occurs when the mouse move over a Tile.")]
        public event TileVisualMouseEventHandler TileVisualMouseMove
        {
            add { tileVisualMouseMoveEvent += value; }
            remove { tileVisualMouseMoveEvent -= value; }
        }
        [Category("TileVisuals"), Description("Occurs when any mouse button is released over this Tile.")]
        public event TileVisualMouseEventHandler TileVisualMouseUp
        {
            add { tileVisualMouseUpEvent += value; }
            remove { tileVisualMouseUpEvent -= value; }
        }
        [Category("TileVisuals"), Description("Occurs when the mouse remains stationary inside of this Tile for an amount of time.")]
        public event TileVisualEventHandler TileVisualMouseHover
        {
            add { tileVisualMouseHoverEvent += value; }
            remove { tileVisualMouseHoverEvent -= value; }
        }

        /// <summary>
        /// The TileVisual raisers mirror the Tile ones, wrapping the visual and the editor args in
        /// TileVisualMouseEventArgs with the hub as sender. Only double-click and mouse-down are
        /// virtual.
        /// </summary>
        internal virtual void OnTileVisualDoubleClick(TileVisual tile, EditorMouseEventArgs ea)
        {
            if (tileVisualDoubleClickEvent != null)
                tileVisualDoubleClickEvent(this, new TileVisualMouseEventArgs(tile, ea));
        }
        internal virtual void OnTileVisualMouseDown(TileVisual tile, EditorMouseEventArgs ea)
        {
            if (tileVisualMouseDownEvent != null)
                tileVisualMouseDownEvent(this, new TileVisualMouseEventArgs(tile, ea));
        }
        internal void OnTileVisualMouseEnter(TileVisual tile, EditorMouseEventArgs ea)
        {
            if (tileVisualMouseEnterEvent != null)
                tileVisualMouseEnterEvent(this, new TileVisualMouseEventArgs(tile, ea));
        }
        internal void OnTileVisualMouseLeave(TileVisual tile, EditorMouseEventArgs ea)
        {
            if (tileVisualMouseLeaveEvent != null)
                tileVisualMouseLeaveEvent(this, new TileVisualMouseEventArgs(tile, ea));
        }
        internal void OnTileVisualMouseMove(TileVisual tile, EditorMouseEventArgs ea)
        {
            if (tileVisualMouseMoveEvent != null)
                tileVisualMouseMoveEvent(this, new TileVisualMouseEventArgs(tile, ea));
        }
        internal void OnTileVisualMouseUp(TileVisual tile, EditorMouseEventArgs ea)
        {
            if (tileVisualMouseUpEvent != null)
                tileVisualMouseUpEvent(this, new TileVisualMouseEventArgs(tile, ea));
        }
        /// <summary>
        /// Unlike the other raisers, this one builds no args and does not use the hub as sender.
        /// Handlers get exactly the sender and args the caller supplied.
        /// </summary>
        internal void OnMouseHover(TileVisual sender, TileVisualEventArgs ea)
        {
            if (tileVisualMouseHoverEvent != null)
                tileVisualMouseHoverEvent(sender, ea);
        }
        /// <summary>
        /// Checks Master rather than Owner, with the same object-cast reference comparison and the
        /// same false result for null.
        /// </summary>
        public virtual bool TileVisualIsOurs(TileVisual tile)
        {
            return tile != null && (object)tile.Master == (object)this;
        }
    }
}
