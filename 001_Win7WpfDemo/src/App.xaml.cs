using System.Windows;

namespace Win7WpfDemo
{
    /// <summary>
    /// App
    /// </summary>
    public partial class App : Application
    {
    }
}
