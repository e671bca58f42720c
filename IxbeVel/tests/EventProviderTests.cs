/*
 * xUnit tests that get the event provider the way the runtime does, from the EventProvider named
 * by the ComEventInterfaceAttribute on _DEDRAWOFFICEVIEWEREvents_Event. They drive it with
 * Stubs.AlviRixOfficeViewer directly, with no form or wrapper involved.
 */
using System;
using System.Collections.Generic;
using System.Reflection;
using System.Runtime.InteropServices;
using IxbeVel;
using Xunit;

/// <summary>
/// The viewer's events as .NET events, joined to the stand-in as the runtime joins them to a COM
/// object: through the provider that _DEDRAWOFFICEVIEWEREvents_Event names.
/// </summary>
public class EventProviderTests
{
    private readonly Stubs.AlviRixOfficeViewer control = new Stubs.AlviRixOfficeViewer();
    private readonly _DEDRAWOFFICEVIEWEREvents_Event events;

    public EventProviderTests()
    {
        Type provider = typeof(_DEDRAWOFFICEVIEWEREvents_Event).GetCustomAttribute<ComEventInterfaceAttribute>().EventProvider;
        // Reflection reaches the provider's public constructor although the class is internal,
        // passing the control as its object.
        this.events = (_DEDRAWOFFICEVIEWEREvents_Event)Activator.CreateInstance(provider, this.control);
    }

    [Fact]
    public void RemovedHandlerIsDisconnectedWhileAnotherStays()
    {
        List<string> removed = new List<string>(), kept = new List<string>();
        _DEDRAWOFFICEVIEWEREvents_OnDocumentOpenedEventHandler handler = (fileName, document) => removed.Add(fileName);
        this.events.OnDocumentOpened += handler;
        this.events.OnDocumentOpened += (fileName, document) => kept.Add(fileName);
        this.control.CreateNew("Word.Document");
        this.events.OnDocumentOpened -= handler;
        this.control.CreateNew("Excel.Sheet");
        // Trace: removed holds only the first .doc name, while kept holds that same name and then
        // the .xls name, so the removed handler saw one document and the kept handler saw both.
        Assert.Equal(".doc", System.IO.Path.GetExtension(Assert.Single(removed)));
        Assert.Equal(new[] { removed[0], kept[1] }, kept);
        Assert.Equal(".xls", System.IO.Path.GetExtension(kept[1]));
    }

    [Fact]
    public void CancelInBeforeDocumentClosedKeepsTheDocumentOpen()
    {
        // The handler writes through the ref parameter, which is how the cancel reaches the
        // control.
        this.events.BeforeDocumentClosed += (object document, ref object cancel) => cancel = true;
        this.control.CreateNew("Word.Document");
        Assert.False(this.control.Close());
        Assert.True(this.control.IsOpen());
    }
}
