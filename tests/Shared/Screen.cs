using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

/// <summary>
/// Shows a program's Form1 on the screen and works it as a person would: clicks its buttons, reads
/// and closes the message boxes it opens (Mono's MessageBoxForm), and reads or sets the pins of
/// the driver stand-in in $NV_PIDIO_DIR.
/// </summary>
sealed class Screen : IDisposable
{
    public readonly Form Form;
    public readonly List<string> Boxes = new List<string>();
    readonly System.Windows.Forms.Timer watcher = new System.Windows.Forms.Timer { Interval = 20 };

    public Screen(Form form)
    {
        Form = form;
        Directory.CreateDirectory(PinDir);
        watcher.Tick += (s, e) => CloseBoxes();
        watcher.Start();
        form.Show();
        Pump(100);
    }

    public T Get<T>(string name) where T : Control
    {
        return (T)Form.Controls.Find(name, true).Single();
    }

    /// <summary>Clicks a button and returns the texts of the message boxes it showed.</summary>
    public List<string> Click(string button)
    {
        int seen = Boxes.Count;
        Get<Button>(button).PerformClick();
        Pump(60);
        return Boxes.Skip(seen).ToList();
    }

    public void Pump(int ms)
    {
        Until(() => false, ms);
    }

    public bool Until(Func<bool> done, int ms)
    {
        var end = DateTime.Now.AddMilliseconds(ms);
        while (!done()) {
            if (DateTime.Now > end) return false;
            Application.DoEvents();
            Thread.Sleep(10);
        }
        return true;
    }

    void CloseBoxes()
    {
        foreach (Form box in Application.OpenForms.Cast<Form>().Where(f => f.GetType().Name == "MessageBoxForm").ToList()) {
            Boxes.Add((string)box.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(box));
            box.Close();
        }
    }

    public static string PinDir {
        get { return Environment.GetEnvironmentVariable("NV_PIDIO_DIR") ?? Path.GetTempPath(); }
    }

    public static void SetIn(string board, string levels)
    {
        File.WriteAllText(Path.Combine(PinDir, board + ".in"), levels);
    }

    public static string Out(string board)
    {
        return File.ReadAllText(Path.Combine(PinDir, board + ".out")).Trim();
    }

    public void Dispose()
    {
        watcher.Stop();
        Form.Close();
        Form.Dispose();
        Pump(30);
        Pd5000pWrap.PD5000P.Dio_CloseAll();
    }
}
