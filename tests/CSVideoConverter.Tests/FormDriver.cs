using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Timer = System.Windows.Forms.Timer;

/// <summary>
/// Drives a program's form on the test's thread as a user would: typed text, clicks and the
/// dialogs that open. The forms' controls are private, so they are reached by name.
/// </summary>
public sealed class FormDriver : IDisposable
{
    const BindingFlags Members = BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Instance;
    readonly SynchronizationContext _previous = SynchronizationContext.Current;

    static FormDriver()
    {
        // VideoConverter looks for its plug-in folder beside the entry assembly. The test run's
        // domain has none, so this test program, built beside that folder, becomes it.
        if (Assembly.GetEntryAssembly() == null)
            AppDomain.CurrentDomain.ExecuteAssembly(typeof(FormDriver).Assembly.Location);
    }

    static void Main() { }

    public Form Form { get; }

    /// <summary>Each text the status label showed, in order.</summary>
    public readonly System.Collections.Generic.List<string> Statuses = new System.Collections.Generic.List<string>();

    public FormDriver(Form form)
    {
        SynchronizationContext.SetSynchronizationContext(new WindowsFormsSynchronizationContext());
        Form = form;
        form.Show();
        var status = Control<Label>("lblStatus");
        status.TextChanged += (s, e) => Statuses.Add(status.Text);
        Application.DoEvents();
    }

    public static object Field(object owner, string name) => owner.GetType().GetField(name, Members).GetValue(owner);

    public T Control<T>(string name) where T : Control => (T)Field(Form, name);

    public string this[string name]
    {
        get => Control<Control>(name).Text;
        set => Control<Control>(name).Text = value;
    }

    public void Click(string button) => Control<Button>(button).PerformClick();

    /// <summary>The ffmpeg or ffprobe process of the converter that the form holds.</summary>
    public Process Tool(string converterField) => (Process)Field(Field(Field(Form, converterField), "_CSCommand"), "_process");

    /// <summary>Starts the program as a user does; its window must still be open after 5 s.</summary>
    public static void AssertStarts(string exe)
    {
        var path = Path.Combine(Path.GetDirectoryName(typeof(FormDriver).Assembly.Location), exe);
        using (var program = Process.Start(new ProcessStartInfo("mono", $"\"{path}\"") { UseShellExecute = false, RedirectStandardError = true }))
        {
            var stayed = !program.WaitForExit(5000);
            if (stayed)
                program.Kill();
            Xunit.Assert.True(stayed, program.StandardError.ReadToEnd());
        }
    }

    public static bool PumpUntil(Func<bool> done, double seconds = 60)
    {
        var watch = Stopwatch.StartNew();
        while (!done())
        {
            if (watch.Elapsed.TotalSeconds > seconds)
                return false;
            Application.DoEvents();
            Thread.Sleep(20);
        }
        return true;
    }

    public static void Pump(double seconds) => PumpUntil(() => false, seconds);

    /// <summary>
    /// From inside the next modal loop, hands each open dialog to handle until it returns true.
    /// </summary>
    public static void OnDialog(Func<Form, bool> handle)
    {
        var timer = new Timer { Interval = 100 };
        timer.Tick += (s, e) =>
        {
            foreach (var form in Application.OpenForms.Cast<Form>().ToArray())
                if (timer.Enabled && handle(form))
                    timer.Stop();
        };
        timer.Start();
    }

    /// <summary>Answers the next Open dialog with the file.</summary>
    public static void ChooseFile(string path) => OnDialog(form =>
    {
        if (form.GetType().Name != "DialogForm")
            return false;
        form.Controls.OfType<ComboBox>().Where(c => c.GetType() == typeof(ComboBox)).OrderBy(c => c.Top).First().Text = path;
        form.Controls.OfType<Button>().First(b => b.Text == "Open").PerformClick();
        return true;
    });

    /// <summary>Closes the next message box; the result gives its text once it has shown.</summary>
    public static Func<string> NextMessage()
    {
        string text = null;
        OnDialog(form =>
        {
            if (form.GetType().Name != "MessageBoxForm")
                return false;
            text = (string)Field(form, "msgbox_text");
            form.Close();
            return true;
        });
        return () => text;
    }

    /// <summary>The process's state letter from /proc: T while it is stopped.</summary>
    public static char State(Process process) => File.ReadAllText($"/proc/{process.Id}/stat").Split(')')[1].Trim()[0];

    public void Dispose()
    {
        Form.Close();
        Form.Dispose();
        Application.DoEvents();
        SynchronizationContext.SetSynchronizationContext(_previous);
    }
}
