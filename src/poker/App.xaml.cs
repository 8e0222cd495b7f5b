using System.Windows;

namespace poker
{
    public partial class App : Application
    {
    }
}
