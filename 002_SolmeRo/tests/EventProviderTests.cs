/*
 * Drives the event provider from the container side. Each test builds a provider over a fresh
 * in-memory container and subscribes through the event interface. It then fires events and checks
 * two things: which handlers ran, and which sinks remain advised. xUnit creates a new instance per
 * test, so the fields start empty every time.
 */
using System;
using System.Collections.Generic;
using SolmeRo;
using SolmeRo.Stubs;
using Xunit;

public class EventProviderTests
{
    private readonly ControlConnectionPoints control = new ControlConnectionPoints();
    private readonly _DORADCEvents_EventProvider provider;
    private readonly _DORADCEvents_Event events;
    private readonly List<string> seen = new List<string>();

    public EventProviderTests()
    {
        provider = new _DORADCEvents_EventProvider(control);
        // The events are explicit interface implementations, so subscriptions go through this
        // interface-typed reference.
        events = provider;
    }

    private void FireAll()
    {
        // Validate and Error share these variables, and neither handler in the first test writes
        // to them.
        short a = 1, b = 2;
        control.FireValidate(ref a, ref b);
        control.FireError(ref a, ref b);
        control.FireReposition();
        control.FireMouseDown(1, 0, 10, 20);
        control.FireMouseMove(1, 0, 11, 21);
        control.FireMouseUp(1, 0, 12, 22);
    }

    [Fact]
    public void EachEventReachesItsOwnHandlerOnly()
    {
        events.Validate += (ref short x, ref short y) => seen.Add("Validate");
        events.Error += (ref short x, ref short y) => seen.Add("Error");
        events.Reposition += () => seen.Add("Reposition");
        events.MouseDown += (btn, sh, x, y) => seen.Add($"MouseDown {x},{y}");
        events.MouseMove += (btn, sh, x, y) => seen.Add($"MouseMove {x},{y}");
        events.MouseUp += (btn, sh, x, y) => seen.Add($"MouseUp {x},{y}");

        FireAll();

        Assert.Equal(new[] { "Validate", "Error", "Reposition", "MouseDown 10,20", "MouseMove 11,21", "MouseUp 12,22" }, seen);
        // Each add advised a sink of its own, so six handlers leave six entries.
        Assert.Equal(6, control.Sinks.Count);
    }

    [Fact]
    public void ValidateAndErrorHandlersChangeTheControlsValues()
    {
        events.Validate += (ref short action, ref short save) => { action = 0; save = 1; };
        events.Error += (ref short dataErr, ref short response) => response = 0;

        short a = 5, s = 0;
        control.FireValidate(ref a, ref s);
        short err = 7, resp = 1;
        control.FireError(ref err, ref resp);

        // Validate turned action 5 into 0 and save 0 into 1. Error kept dataErr at 7 and turned
        // response 1 into 0.
        Assert.Equal((0, 1), (a, s));
        Assert.Equal((7, 0), (err, resp));
    }

    [Fact]
    public void AHandlerAddedTwiceTakesTwoRemoves()
    {
        _DORADCEvents_RepositionEventHandler handler = () => seen.Add("Reposition");
        events.MouseUp += (btn, sh, x, y) => seen.Add("MouseUp");
        events.Reposition += handler;
        events.Reposition += handler;

        // With three helpers listed, loopTo is 3, so one Reposition sink is unadvised and the
        // connection is kept.
        events.Reposition -= handler;
        control.FireReposition();
        Assert.Single(seen);

        events.Reposition -= handler;
        control.FireReposition();
        control.FireMouseUp(1, 0, 0, 0);
        Assert.Equal(new[] { "Reposition", "MouseUp" }, seen);
        // Before the second remove two helpers remained, so loopTo was 2 and the connection point
        // stayed for the MouseUp sink.
        Assert.Single(control.Sinks);
    }

    [Fact]
    public void RemovingAHandlerNeverAddedChangesNothing()
    {
        events.MouseDown += (btn, sh, x, y) => seen.Add("MouseDown");
        // A separate lambda is a different delegate, so Equals finds no match. The Error remove
        // finds no Error helper at all.
        events.MouseDown -= (btn, sh, x, y) => seen.Add("other");
        events.Error -= (ref short x, ref short y) => seen.Add("Error");

        control.FireMouseDown(1, 0, 0, 0);
        Assert.Equal(new[] { "MouseDown" }, seen);
    }

    [Fact]
    public void TheLastRemoveUnadvisesBeforeTheReleaseThatNeedsCom()
    {
        _DORADCEvents_MouseMoveEventHandler handler = (btn, sh, x, y) => seen.Add("MouseMove");
        // With a single helper, remove counts loopTo as 1 and goes on past Unadvise to the release
        // step.
        events.MouseMove += handler;

        // Marshal.ReleaseComObject refuses a managed connection point; the sink is gone already.
        Assert.ThrowsAny<Exception>(() => events.MouseMove -= handler);
        control.FireMouseMove(1, 0, 0, 0);
        Assert.Empty(seen);
        Assert.Empty(control.Sinks);
    }

    [Fact]
    public void DisposeUnadvisesEverySinkLeft()
    {
        events.Reposition += () => seen.Add("Reposition");
        events.Validate += (ref short x, ref short y) => seen.Add("Validate");

        // Runs the finalizer's loop, which unadvises both sinks before its release step. The
        // finalizer swallows any exception from that step.
        provider.Dispose();

        control.FireReposition();
        Assert.Empty(seen);
        Assert.Empty(control.Sinks);
    }
}
