// Stand-in for the Windows API Code Pack taskbar manager (not served by any registry): only the
// members that 001 and 004 call. The taskbar button's progress bar and application id are a
// feature of the Windows shell, so these calls do nothing visible; they only take the values.
using System.Windows;

namespace Microsoft.WindowsAPICodePack.Taskbar
{
    /// <summary>How the taskbar button shows progress.</summary>
    public enum TaskbarProgressBarState
    {
        NoProgress,
        Indeterminate,
        Normal
    }

    /// <summary>The taskbar of this process.</summary>
    public sealed class TaskbarManager
    {
        private static readonly TaskbarManager _instance = new TaskbarManager();

        private TaskbarManager()
        {
        }

        public static TaskbarManager Instance
        {
            get { return _instance; }
        }

        public void SetProgressState(TaskbarProgressBarState state)
        {
        }

        public void SetProgressValue(int currentValue, int maximumValue)
        {
        }

        public void SetApplicationIdForSpecificWindow(Window window, string appId)
        {
        }
    }
}
