/*
 * Launches the PRIMA.bat script beside the executable in a hidden window; a missing script or any
 * thrown exception shows an error dialog and returns exit code 1.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Windows.Forms;

internal static class Program
{
    [STAThread]
    private static int Main()
    {
        try
        {
            // BaseDirectory is the executable's folder, so the script is found whatever the
            // caller's current directory.
            string root = AppDomain.CurrentDomain.BaseDirectory;
            string launcher = Path.Combine(root, "PRIMA.bat");

            if (!File.Exists(launcher))
            {
                MessageBox.Show(
                    "PRIMA est introuvable. Reinstallez PRIMA depuis le site officiel.",
                    "PRIMA",
                    MessageBoxButtons.OK,
                    MessageBoxIcon.Error);
                return 1;
            }

            ProcessStartInfo info = new ProcessStartInfo();
            info.FileName = launcher;
            info.WorkingDirectory = root;
            // Shell execution lets Windows run the .bat file, and the hidden style keeps its
            // console window from showing.
            info.UseShellExecute = true;
            info.WindowStyle = ProcessWindowStyle.Hidden;
            Process.Start(info);
            // Returns 0 right after starting the script, without waiting for it to finish.
            return 0;
        }
        catch (Exception ex)
        {
            MessageBox.Show(
                "Impossible de lancer PRIMA." + Environment.NewLine + Environment.NewLine + ex.Message,
                "PRIMA",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error);
            return 1;
        }
    }
}
