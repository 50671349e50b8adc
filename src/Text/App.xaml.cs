using System.Windows;

namespace Text
{
    public partial class App : Application
    {
    }
}
