/*
 * Maps a relative workflow file path to a new activity instance, created by assembly and type
 * name.
 */
using System.Activities;

namespace UiPath
{
    public static class MapFilePathToActivity_93063903935340c8aab522ec692cb083
    {
        public static Activity MapFilePathToActivity(string relativePath)
        {
            if (relativePath == "Main.xaml")
            {
                return (Activity)System.Activator.CreateInstance("Hello World_Main", "Hello_World.Main").Unwrap();
            }
            // Any other path, including null or a different letter case, gives null.
            return null;
        }
    }
}
