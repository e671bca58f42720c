/*
 * xUnit tests that host AxAlviRixOfficeViewer on a shown Form and check it end to end. They cover
 * the sender of forwarded events, cancel values set by handlers, and calls that raise events. Each
 * test gets a new form and wrapper, which Dispose releases after it runs.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using AxIxbeVel;
using Xunit;

/// <summary>
/// The wrapper on a shown form, reaching the stand-in of the viewer control: the viewer's events
/// arrive at the host's handlers with the wrapper as sender, and their cancel reaches the viewer.
/// </summary>
public class AxAlviRixOfficeViewerTests : IDisposable
{
    private readonly Form form = new Form();
    private readonly AxAlviRixOfficeViewer viewer = new AxAlviRixOfficeViewer();

    public AxAlviRixOfficeViewerTests()
    {
        this.form.Controls.Add(this.viewer);
        // Showing the form creates the wrapper's handle, which makes ocx and connects the events;
        // without this, the calls in the tests would find ocx null.
        this.form.Show();
    }

    public void Dispose()
    {
        this.form.Dispose();
    }

    [Fact]
    public void OnDocumentOpenedArrivesWithTheControlAsSender()
    {
        object sender = null;
        string fileName = null;
        this.viewer.OnDocumentOpened += (s, e) => { sender = s; fileName = e.fileName; };
        this.viewer.CreateNew("Word.Document");
        Assert.Same(this.viewer, sender);
        // The name carried by the event has to be a file that exists on disk.
        Assert.True(System.IO.File.Exists(fileName));
    }

    [Fact]
    public void CloseIsVetoedByBeforeDocumentClosedAndOtherwiseRaisesOnDocumentClosed()
    {
        int closed = 0;
        _DEDRAWOFFICEVIEWEREvents_BeforeDocumentClosedEventHandler veto = (s, e) => e.cancel = true;
        this.viewer.OnDocumentClosed += (s, e) => closed++;
        this.viewer.CreateNew("Word.Document");
        this.viewer.BeforeDocumentClosed += veto;
        // While the veto is attached, Close fails and the document stays open. Once it is removed,
        // the second Close succeeds, so closed counts only that one.
        Assert.False(this.viewer.Close());
        Assert.True(this.viewer.IsOpen());
        this.viewer.BeforeDocumentClosed -= veto;
        Assert.True(this.viewer.Close());
        Assert.False(this.viewer.IsOpen());
        Assert.Equal(1, closed);
    }

    [Fact]
    public void CancelInOnFileCommandStopsTheOpenDialogBeforeItOpens()
    {
        bool dialog = false;
        // Only FileOpen is cancelled. The timer closes any modal form that does appear and records
        // that it did, so a cancel that fails to arrive can't hang the test.
        this.viewer.OnFileCommand += (s, e) => e.cancel = e.item == IxbeVel.FileCommandType.FileOpen;
        using (Timer timer = new Timer { Interval = 100, Enabled = true })
        {
            timer.Tick += (s, e) =>
            {
                Form open = Application.OpenForms.OfType<Form>().FirstOrDefault(f => f.Modal);
                dialog |= open != null;
                open?.Close();
            };
            // With no filter given, the control receives Type.Missing for it.
            Assert.False(this.viewer.CallOpenFileDialog());
        }
        Assert.False(dialog);
    }

    [Fact]
    public void PrintPreviewExitRaisesOnPrintPreviewExit()
    {
        int exits = 0;
        this.viewer.OnPrintPreviewExit += (s, e) => exits++;
        this.viewer.CreateNew("Word.Document");
        Assert.True(this.viewer.PrintPreview());
        Assert.True(this.viewer.PrintPreviewExit());
        Assert.Equal(1, exits);
    }
}
