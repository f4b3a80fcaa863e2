// Stand-in for System.Windows.Interactivity (not served by any registry): only what 001 uses.
// An EventTrigger placed in Interaction.Triggers of an element listens to the element's event
// whose name GetEventName returns, and runs its actions with the event's arguments.
using System.Collections.ObjectModel;
using System.Reflection;
using System.Windows.Markup;

namespace System.Windows.Interactivity
{
    /// <summary>Holds the triggers of an element (attached property Interaction.Triggers).</summary>
    public static class Interaction
    {
        // Registered under another name so that XAML adds to the collection that GetTriggers creates.
        private static readonly DependencyProperty TriggersStoreProperty =
            DependencyProperty.RegisterAttached("TriggersStore", typeof(TriggerCollection), typeof(Interaction));

        public static TriggerCollection GetTriggers(DependencyObject obj)
        {
            var triggers = (TriggerCollection)obj.GetValue(TriggersStoreProperty);
            if (triggers == null)
            {
                triggers = new TriggerCollection(obj);
                obj.SetValue(TriggersStoreProperty, triggers);
            }
            return triggers;
        }
    }

    /// <summary>The triggers of one element; each is attached to the element when added.</summary>
    public sealed class TriggerCollection : Collection<EventTrigger>
    {
        private readonly DependencyObject _host;

        internal TriggerCollection(DependencyObject host)
        {
            _host = host;
        }

        protected override void InsertItem(int index, EventTrigger item)
        {
            base.InsertItem(index, item);
            item.Attach(_host);
        }
    }

    /// <summary>Runs its actions when the named event of the element it is attached to is raised.</summary>
    [ContentProperty("Actions")]
    public class EventTrigger : DependencyObject
    {
        private static readonly MethodInfo OnEventMethod =
            typeof(EventTrigger).GetMethod(nameof(OnEvent), BindingFlags.Instance | BindingFlags.NonPublic);

        private DependencyObject _host;

        public string EventName { get; set; }

        public Collection<TriggerAction> Actions { get; } = new Collection<TriggerAction>();

        /// <summary>The name of the event to listen to; EventName unless a subclass says otherwise.</summary>
        protected virtual string GetEventName()
        {
            return EventName;
        }

        internal void Attach(DependencyObject host)
        {
            string name = GetEventName();
            EventInfo info = host.GetType().GetEvent(name);
            if (info == null)
            {
                throw new InvalidOperationException("The event '" + name + "' does not exist on " + host.GetType().FullName + ".");
            }
            _host = host;
            info.AddEventHandler(host, Delegate.CreateDelegate(info.EventHandlerType, this, OnEventMethod));
        }

        private void OnEvent(object sender, EventArgs e)
        {
            foreach (TriggerAction action in Actions)
            {
                action.InvokeOn(_host, e);
            }
        }
    }

    /// <summary>Work that a trigger runs.</summary>
    public abstract class TriggerAction : DependencyObject
    {
        internal DependencyObject Host { get; private set; }

        internal void InvokeOn(DependencyObject host, object parameter)
        {
            Host = host;
            Invoke(parameter);
        }

        protected abstract void Invoke(object parameter);
    }

    /// <summary>Work that a trigger runs on an element of type T.</summary>
    public abstract class TriggerAction<T> : TriggerAction where T : DependencyObject
    {
        protected T AssociatedObject
        {
            get { return (T)Host; }
        }
    }
}
