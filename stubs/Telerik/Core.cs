// Stand-in for the Telerik.WinControls UI suite that the forms are built on, which no registry
// here serves. It is a small replacement built on Windows Forms with only the types and members
// that OnlineMedia uses; properties the designers merely set are kept as plain state.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Telerik.WinControls
{
    public enum RadAutoSizeMode
    {
        Auto,
        FitToAvailableSize,
        WrapAroundChildren,
        GrowOnly
    }

    /// <summary>A form with a theme name, initialised by the designers through ISupportInitialize.</summary>
    public class RadForm : Form, ISupportInitialize
    {
        public string ThemeName { get; set; }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }

    /// <summary>The root element of a control; its properties are kept as state.</summary>
    public class RootRadElement
    {
        public Color ForeColor { get; set; }
        public RadAutoSizeMode AutoSizeMode { get; set; }
        public Size MinSize { get; set; }
    }

    /// <summary>Base of the suite's controls: a theme name, a root element and ISupportInitialize.</summary>
    public class RadControl : ScrollableControl, ISupportInitialize
    {
        private readonly RootRadElement rootElement = new RootRadElement();

        public RadControl()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor, true);
        }

        public string ThemeName { get; set; }

        public RootRadElement RootElement
        {
            get { return rootElement; }
        }

        public virtual void BeginInit()
        {
        }

        public virtual void EndInit()
        {
        }
    }

    /// <summary>
    /// An element shown inside a control (tab, button, menu item...). Items holds the elements
    /// nested in it; a change of Items, Text, Image, ToolTipText or Enabled is passed up to the
    /// control that shows the element.
    /// </summary>
    public class RadItem : Component
    {
        private readonly RadItemCollection items;
        private string text = "";
        private Image image;
        private string toolTipText;
        private bool enabled = true;

        public RadItem()
        {
            items = new RadItemCollection(this);
        }

        public event EventHandler Click;

        internal RadItem Parent { get; set; }

        internal Control OwnerControl { get; set; }

        public RadItemCollection Items
        {
            get { return items; }
        }

        public string Text
        {
            get { return text; }
            set { text = value ?? ""; OnChanged(); }
        }

        public Image Image
        {
            get { return image; }
            set { image = value; OnChanged(); }
        }

        public string ToolTipText
        {
            get { return toolTipText; }
            set { toolTipText = value; OnChanged(); }
        }

        public bool Enabled
        {
            get { return enabled; }
            set { enabled = value; OnChanged(); }
        }

        public string Name { get; set; }
        public string Class { get; set; }
        public string Key { get; set; }
        public bool CanFocus { get; set; }
        public bool AutoToolTip { get; set; }
        public ContentAlignment Alignment { get; set; }
        public ContentAlignment ImageAlignment { get; set; }
        public ContentAlignment TextAlignment { get; set; }
        public TextImageRelation TextImageRelation { get; set; }
        public StringAlignment StringAlignment { get; set; }
        public RadAutoSizeMode AutoSizeMode { get; set; }
        public Size MinSize { get; set; }
        public Padding Margin { get; set; }
        public Padding Padding { get; set; }
        public Font Font { get; set; }
        public Color ForeColor { get; set; }
        public Color BackColor { get; set; }
        public bool StretchHorizontally { get; set; }
        public bool StretchVertically { get; set; }
        public float AngleTransform { get; set; }

        /// <summary>Raises Click with this element as sender, as a click on it does.</summary>
        internal void PerformClick()
        {
            if (Click != null)
            {
                Click(this, EventArgs.Empty);
            }
        }

        /// <summary>Tells the control that shows this element to show it anew.</summary>
        internal void OnChanged()
        {
            for (RadItem item = this; item != null; item = item.Parent)
            {
                IRadItemHost host = item.OwnerControl as IRadItemHost;
                if (host != null)
                {
                    host.ItemChanged(this);
                    return;
                }
            }
        }
    }

    internal interface IRadItemHost
    {
        void ItemChanged(RadItem item);
    }

    /// <summary>The elements held by a control or by another element.</summary>
    public class RadItemCollection : IEnumerable<RadItem>
    {
        private readonly List<RadItem> list = new List<RadItem>();
        private readonly RadItem ownerItem;
        private readonly Control ownerControl;

        internal RadItemCollection(RadItem ownerItem)
        {
            this.ownerItem = ownerItem;
        }

        internal RadItemCollection(Control ownerControl)
        {
            this.ownerControl = ownerControl;
        }

        public int Count
        {
            get { return list.Count; }
        }

        public RadItem this[int index]
        {
            get { return list[index]; }
        }

        public void Add(RadItem item)
        {
            list.Add(item);
            item.Parent = ownerItem;
            item.OwnerControl = ownerControl;
            Changed(item);
        }

        public void AddRange(RadItem[] items)
        {
            foreach (RadItem item in items)
            {
                Add(item);
            }
        }

        public void Remove(RadItem item)
        {
            if (list.Remove(item))
            {
                item.Parent = null;
                item.OwnerControl = null;
                Changed(item);
            }
        }

        private void Changed(RadItem item)
        {
            if (ownerItem != null)
            {
                ownerItem.OnChanged();
            }
            else
            {
                IRadItemHost host = ownerControl as IRadItemHost;
                if (host != null)
                {
                    host.ItemChanged(item);
                }
            }
        }

        public IEnumerator<RadItem> GetEnumerator()
        {
            return list.GetEnumerator();
        }

        IEnumerator IEnumerable.GetEnumerator()
        {
            return list.GetEnumerator();
        }
    }
}

namespace Telerik.WinControls.Themes
{
    /// <summary>Themes change nothing here; the designers only place them on the forms.</summary>
    public class DesertTheme : Component
    {
    }

    public class Office2007BlackTheme : Component
    {
    }

    public class Office2007SilverTheme : Component
    {
    }
}
