// Stand-in for the Fluent ribbon controls (not served by any registry): only the types and
// properties that 001's XAML and code use, as plain WPF controls with no ribbon look. The ribbon
// is a tab control, each tab lays its groups side by side, and each group its controls.
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;

[assembly: XmlnsDefinition("urn:fluent-ribbon", "Fluent")]

namespace Fluent
{
    /// <summary>The sizes a ribbon control can take.</summary>
    public enum RibbonControlSize
    {
        Large,
        Middle,
        Small
    }

    internal static class Properties
    {
        internal static DependencyProperty Register<TOwner>(string name, System.Type type, object defaultValue = null)
        {
            return DependencyProperty.Register(name, type, typeof(TOwner), new PropertyMetadata(defaultValue));
        }

        /// <summary>A header that a control shows as its content.</summary>
        internal static DependencyProperty Header<TOwner>()
        {
            return DependencyProperty.Register("Header", typeof(object), typeof(TOwner),
                new PropertyMetadata(null, (d, e) => ((ContentControl)d).Content = e.NewValue));
        }
    }

    /// <summary>A window that holds a ribbon.</summary>
    public class RibbonWindow : Window
    {
        public static readonly DependencyProperty ShowIconOnTitleBarProperty = Properties.Register<RibbonWindow>(nameof(ShowIconOnTitleBar), typeof(bool), true);
        public bool ShowIconOnTitleBar { get => (bool)GetValue(ShowIconOnTitleBarProperty); set => SetValue(ShowIconOnTitleBarProperty, value); }
    }

    /// <summary>The ribbon: its tabs are RibbonTabItem.</summary>
    public class Ribbon : TabControl
    {
        // Read by name (RibbonRefreshAction); this stand-in does not show the toolbar.
        private QuickAccessToolBar _quickAccessToolBar { get; } = new QuickAccessToolBar();
    }

    /// <summary>The quick access toolbar of a ribbon.</summary>
    public class QuickAccessToolBar : ToolBar
    {
        public void Refresh()
        {
            InvalidateMeasure();
        }
    }

    /// <summary>A ribbon tab: its content is groups, side by side.</summary>
    [ContentProperty(nameof(Groups))]
    public class RibbonTabItem : TabItem
    {
        private readonly StackPanel _panel = new StackPanel { Orientation = Orientation.Horizontal };

        public RibbonTabItem()
        {
            Content = _panel;
        }

        public UIElementCollection Groups => _panel.Children;
    }

    /// <summary>A group of controls with a header.</summary>
    [ContentProperty(nameof(Items))]
    public class RibbonGroupBox : GroupBox
    {
        private readonly StackPanel _panel = new StackPanel { Orientation = Orientation.Horizontal };

        public RibbonGroupBox()
        {
            Content = _panel;
        }

        public UIElementCollection Items => _panel.Children;
    }

    /// <summary>A button that shows its header.</summary>
    public class Button : System.Windows.Controls.Button
    {
        public static readonly DependencyProperty HeaderProperty = Properties.Header<Button>();
        public static readonly DependencyProperty IconProperty = Properties.Register<Button>(nameof(Icon), typeof(object));
        public static readonly DependencyProperty LargeIconProperty = Properties.Register<Button>(nameof(LargeIcon), typeof(object));
        public static readonly DependencyProperty SizeProperty = Properties.Register<Button>(nameof(Size), typeof(RibbonControlSize), RibbonControlSize.Large);
        public static readonly DependencyProperty SizeDefinitionProperty = Properties.Register<Button>(nameof(SizeDefinition), typeof(string));
        public object Header { get => GetValue(HeaderProperty); set => SetValue(HeaderProperty, value); }
        public object Icon { get => GetValue(IconProperty); set => SetValue(IconProperty, value); }
        public object LargeIcon { get => GetValue(LargeIconProperty); set => SetValue(LargeIconProperty, value); }
        public RibbonControlSize Size { get => (RibbonControlSize)GetValue(SizeProperty); set => SetValue(SizeProperty, value); }
        public string SizeDefinition { get => (string)GetValue(SizeDefinitionProperty); set => SetValue(SizeDefinitionProperty, value); }
    }

    /// <summary>A check box that shows its header.</summary>
    public class CheckBox : System.Windows.Controls.CheckBox
    {
        public static readonly DependencyProperty HeaderProperty = Properties.Header<CheckBox>();
        public static readonly DependencyProperty IconProperty = Properties.Register<CheckBox>(nameof(Icon), typeof(object));
        public static readonly DependencyProperty SizeProperty = Properties.Register<CheckBox>(nameof(Size), typeof(RibbonControlSize), RibbonControlSize.Large);
        public static readonly DependencyProperty SizeDefinitionProperty = Properties.Register<CheckBox>(nameof(SizeDefinition), typeof(string));
        public object Header { get => GetValue(HeaderProperty); set => SetValue(HeaderProperty, value); }
        public object Icon { get => GetValue(IconProperty); set => SetValue(IconProperty, value); }
        public RibbonControlSize Size { get => (RibbonControlSize)GetValue(SizeProperty); set => SetValue(SizeProperty, value); }
        public string SizeDefinition { get => (string)GetValue(SizeDefinitionProperty); set => SetValue(SizeDefinitionProperty, value); }
    }

    /// <summary>A combo box with a header.</summary>
    public class ComboBox : System.Windows.Controls.ComboBox
    {
        public static readonly DependencyProperty HeaderProperty = Properties.Register<ComboBox>(nameof(Header), typeof(object));
        public static readonly DependencyProperty SizeProperty = Properties.Register<ComboBox>(nameof(Size), typeof(RibbonControlSize), RibbonControlSize.Large);
        public static readonly DependencyProperty SizeDefinitionProperty = Properties.Register<ComboBox>(nameof(SizeDefinition), typeof(string));
        public object Header { get => GetValue(HeaderProperty); set => SetValue(HeaderProperty, value); }
        public RibbonControlSize Size { get => (RibbonControlSize)GetValue(SizeProperty); set => SetValue(SizeProperty, value); }
        public string SizeDefinition { get => (string)GetValue(SizeDefinitionProperty); set => SetValue(SizeDefinitionProperty, value); }
    }

    /// <summary>A combo box item that shows its header.</summary>
    public class ComboBoxItem : System.Windows.Controls.ComboBoxItem
    {
        public static readonly DependencyProperty HeaderProperty = Properties.Header<ComboBoxItem>();
        public object Header { get => GetValue(HeaderProperty); set => SetValue(HeaderProperty, value); }
    }

    /// <summary>A menu item (the items of a drop-down button).</summary>
    public class MenuItem : System.Windows.Controls.MenuItem
    {
    }

    /// <summary>A button whose items drop down below it (a menu item with a submenu).</summary>
    public class DropDownButton : System.Windows.Controls.MenuItem
    {
        public static readonly DependencyProperty SizeProperty = Properties.Register<DropDownButton>(nameof(Size), typeof(RibbonControlSize), RibbonControlSize.Large);
        public static readonly DependencyProperty SizeDefinitionProperty = Properties.Register<DropDownButton>(nameof(SizeDefinition), typeof(string));
        public static readonly DependencyProperty ToolTipTitleProperty = Properties.Register<DropDownButton>(nameof(ToolTipTitle), typeof(string));
        public static readonly DependencyProperty ToolTipDescriptionProperty = Properties.Register<DropDownButton>(nameof(ToolTipDescription), typeof(string));
        public RibbonControlSize Size { get => (RibbonControlSize)GetValue(SizeProperty); set => SetValue(SizeProperty, value); }
        public string SizeDefinition { get => (string)GetValue(SizeDefinitionProperty); set => SetValue(SizeDefinitionProperty, value); }
        public string ToolTipTitle { get => (string)GetValue(ToolTipTitleProperty); set => SetValue(ToolTipTitleProperty, value); }
        public string ToolTipDescription { get => (string)GetValue(ToolTipDescriptionProperty); set => SetValue(ToolTipDescriptionProperty, value); }

        public bool IsDropDownOpen { get => IsSubmenuOpen; set => IsSubmenuOpen = value; }
    }
}
