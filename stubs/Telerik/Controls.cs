// Part of the stand-in for the Telerik.WinControls UI suite (see Core.cs): tab strips, tool and
// status strips, menus, buttons, labels, text boxes and the progress bar, built on Windows Forms.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Telerik.WinControls.UI
{
    public enum TabPositions
    {
        Top,
        Left,
        Right,
        Bottom
    }

    public enum TabScrollButtonsPosition
    {
        LeftTop,
        RightBottom,
        BothSides
    }

    public enum TabItemsDropDownButtonPosition
    {
        LeftTop,
        RightBottom
    }

    public enum RadDirection
    {
        Left,
        Up,
        Right,
        Down
    }

    public enum RadStatusBarLayoutStyle
    {
        Stack,
        Overflow
    }

    /// <summary>A tab: its Text is shown on the strip, its ContentPanel is the page.</summary>
    public class TabItem : RadItem
    {
        private readonly Panel contentPanel = new TabContentPanel();
        private bool isSelected;

        public TabItem()
        {
        }

        public TabItem(string text)
        {
            Text = text;
        }

        public Panel ContentPanel
        {
            get { return contentPanel; }
        }

        public bool IsSelected
        {
            get { return isSelected; }
            set
            {
                isSelected = value;
                OnChanged();
            }
        }

        internal void SetSelected(bool value)
        {
            isSelected = value;
            contentPanel.Visible = value;
        }

        private class TabContentPanel : Panel
        {
            public TabContentPanel()
            {
                SetStyle(ControlStyles.SupportsTransparentBackColor, true);
                Dock = DockStyle.Fill;
            }

            /// <summary>
            /// Content anchored on all four sides fills the page from its location, whatever size
            /// the page had when the designer placed it.
            /// </summary>
            protected override void OnLayout(LayoutEventArgs e)
            {
                base.OnLayout(e);
                foreach (Control child in Controls)
                {
                    if (child.Dock == DockStyle.None && child.Anchor == (AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right))
                    {
                        child.Size = new Size(ClientSize.Width - child.Left, ClientSize.Height - child.Top);
                    }
                }
            }
        }
    }

    /// <summary>
    /// Shows one button per TabItem on a strip (at the top, or on the left) and the selected
    /// item's ContentPanel as the page.
    /// </summary>
    public class RadTabStrip : RadControl, IRadItemHost
    {
        private readonly RadItemCollection items;
        private readonly FlowLayoutPanel strip = new FlowLayoutPanel();
        private readonly Panel pages = new Panel();
        private TabPositions tabsPosition = TabPositions.Top;

        public RadTabStrip()
        {
            items = new RadItemCollection(this);
            pages.Dock = DockStyle.Fill;
            strip.AutoSize = true;
            strip.WrapContents = false;
            Controls.Add(pages);
            Controls.Add(strip);
            TabsPosition = TabPositions.Top;
        }

        public RadItemCollection Items
        {
            get { return items; }
        }

        public TabPositions TabsPosition
        {
            get { return tabsPosition; }
            set
            {
                tabsPosition = value;
                // Only Left moves the strip. Right and Bottom get the same top strip and
                // left-to-right flow as Top, whereas Telerik places the tabs on the right or
                // bottom edge.
                strip.Dock = value == TabPositions.Left ? DockStyle.Left : DockStyle.Top;
                strip.FlowDirection = value == TabPositions.Left ? FlowDirection.TopDown : FlowDirection.LeftToRight;
            }
        }

        /// <summary>Kept as state: the page, not the strip, scrolls.</summary>
        public override bool AutoScroll { get; set; }

        /// <summary>
        /// These five settings are only stored. This stub shows no scroll buttons, no overflow
        /// button and no tab drop-down, and does not make tab heights equal, which Telerik does
        /// when they are set.
        /// </summary>
        public bool AllTabsEqualHeight { get; set; }
        public int ScrollOffsetStep { get; set; }
        public bool ShowOverFlowButton { get; set; }
        public TabItemsDropDownButtonPosition TabDropDownButtonPosition { get; set; }
        public TabScrollButtonsPosition TabScrollButtonsPosition { get; set; }

        void IRadItemHost.ItemChanged(RadItem changed)
        {
            TabItem selected = changed as TabItem;
            if (selected == null || !selected.IsSelected || !Contains(selected))
            {
                selected = null;
                foreach (RadItem item in items)
                {
                    if (((TabItem)item).IsSelected)
                    {
                        selected = (TabItem)item;
                        break;
                    }
                }
            }
            if (selected == null && items.Count > 0)
            {
                selected = (TabItem)items[0];
            }
            strip.Controls.Clear();
            pages.Controls.Clear();
            foreach (RadItem item in items)
            {
                TabItem tab = (TabItem)item;
                RadioButton button = new RadioButton();
                button.Appearance = Appearance.Button;
                button.AutoSize = true;
                button.Text = tab.Text;
                button.Checked = tab == selected;
                button.Click += delegate { tab.IsSelected = true; };
                strip.Controls.Add(button);
                pages.Controls.Add(tab.ContentPanel);
                tab.SetSelected(tab == selected);
            }
        }

        private bool Contains(TabItem tab)
        {
            foreach (RadItem item in items)
            {
                if (item == tab)
                {
                    return true;
                }
            }
            return false;
        }
    }

    /// <summary>
    /// A strip that shows every button and drop-down button nested in its items as a Windows
    /// Forms tool strip item; a drop-down button shows its items as a menu with sub-menus.
    /// </summary>
    public class RadItemStrip : RadControl, IRadItemHost
    {
        private readonly RadItemCollection items;
        private readonly ToolStrip toolStrip;

        internal RadItemStrip(ToolStrip toolStrip)
        {
            items = new RadItemCollection(this);
            this.toolStrip = toolStrip;
            toolStrip.Dock = DockStyle.Fill;
            toolStrip.ShowItemToolTips = true;
            toolStrip.Font = Font;
            Controls.Add(toolStrip);
        }

        public RadItemCollection Items
        {
            get { return items; }
        }

        void IRadItemHost.ItemChanged(RadItem changed)
        {
            toolStrip.Items.Clear();
            AddButtons(items);
        }

        private void AddButtons(RadItemCollection list)
        {
            foreach (RadItem item in list)
            {
                if (item is RadButtonElement || item is RadDropDownButtonElement)
                {
                    ToolStripItem button;
                    if (item is RadDropDownButtonElement)
                    {
                        ToolStripDropDownButton dropDown = new ToolStripDropDownButton();
                        AddMenuItems(dropDown.DropDownItems, item.Items);
                        button = dropDown;
                    }
                    else
                    {
                        button = new ToolStripButton();
                        button.Click += delegate { item.PerformClick(); };
                    }
                    button.Text = item.Text;
                    button.Image = item.Image;
                    button.ToolTipText = item.ToolTipText;
                    button.Enabled = item.Enabled;
                    button.TextImageRelation = TextImageRelation.ImageAboveText;
                    toolStrip.Items.Add(button);
                }
                else
                {
                    AddButtons(item.Items);
                }
            }
        }

        private static void AddMenuItems(ToolStripItemCollection menu, RadItemCollection list)
        {
            foreach (RadItem item in list)
            {
                ToolStripMenuItem menuItem = new ToolStripMenuItem(item.Text);
                menuItem.ToolTipText = item.ToolTipText;
                menuItem.Enabled = item.Enabled;
                menuItem.Click += delegate { item.PerformClick(); };
                AddMenuItems(menuItem.DropDownItems, item.Items);
                menu.Add(menuItem);
            }
        }
    }

    public class RadToolStrip : RadItemStrip
    {
        public RadToolStrip() : base(new ToolStrip())
        {
        }

        /// <summary>
        /// These are stored only. The strip cannot be dragged, floated or turned vertical and has
        /// no overflow button, unlike Telerik's tool strip, which acts on these settings.
        /// </summary>
        public bool AllowDragging { get; set; }
        public bool AllowFloating { get; set; }
        public Orientation Orientation { get; set; }
        public bool ShowOverFlowButton { get; set; }
    }

    public class RadStatusStrip : RadItemStrip
    {
        public RadStatusStrip() : base(new StatusStrip())
        {
            Dock = DockStyle.Bottom;
        }

        /// <summary>
        /// Both are stored only. The layout stays the StatusStrip default and the grip value is not
        /// passed to the StatusStrip, whereas Telerik applies both.
        /// </summary>
        public RadStatusBarLayoutStyle LayoutStyle { get; set; }
        public bool SizingGrip { get; set; }

        /// <summary>Only the default, an item that does not spring, is ever asked for.</summary>
        public void SetSpring(RadItem item, bool spring)
        {
        }
    }

    /// <summary>A row of the tool strip; it shows the buttons nested in it.</summary>
    public class RadToolStripElement : RadItem
    {
    }

    public class RadToolStripItem : RadItem
    {
    }

    public class RadButtonElement : RadItem
    {
    }

    public class RadDropDownButtonElement : RadItem
    {
        /// <summary>
        /// Stored only. The arrow size, drop-down direction and columns come from
        /// ToolStripDropDownButton defaults here, not from these values as in Telerik.
        /// </summary>
        public Size ArrowButtonMinSize { get; set; }
        public RadDirection DropDownDirection { get; set; }
        public bool ExpandArrowButton { get; set; }
        public bool HasTwoColumnDropDown { get; set; }
    }

    public class RadMenuItem : RadItem
    {
        public RadMenuItem(string text)
        {
            Text = text;
        }
    }

    public class RadButton : Button, ISupportInitialize
    {
        /// <summary>
        /// The theme name is kept but no theme is applied, unlike Telerik, where it selects the
        /// control's look.
        /// </summary>
        public string ThemeName { get; set; }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }

    public class RadLabel : Label, ISupportInitialize
    {
        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }

    public class RadTextBox : TextBox, ISupportInitialize
    {
        /// <summary>
        /// As on RadButton, the name is stored and the text box keeps the plain Windows Forms look.
        /// </summary>
        public string ThemeName { get; set; }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }

    /// <summary>
    /// Shows Value1 out of Maximum as a filled bar. Both may be set from a worker thread; the bar
    /// is then repainted on its own thread.
    /// </summary>
    public class RadProgressBar : Control
    {
        private int maximum = 100;
        private int value1;

        public RadProgressBar()
        {
            Height = 20;
        }

        public int Maximum
        {
            get { return maximum; }
            set { maximum = value; Repaint(); }
        }

        public int Value1
        {
            get { return value1; }
            set { value1 = value; Repaint(); }
        }

        private void Repaint()
        {
            if (InvokeRequired)
            {
                BeginInvoke(new MethodInvoker(Invalidate));
            }
            else
            {
                Invalidate();
            }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            int width = maximum > 0 ? (int)((long)(Width - 1) * Math.Min(value1, maximum) / maximum) : 0;
            e.Graphics.FillRectangle(SystemBrushes.Highlight, 0, 0, width, Height - 1);
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1);
        }
    }
}
