/*
 * A unit test checks that calling methods on an AxRealAudioEventMulticaster built around an
 * AxRealAudio control raises that control's matching events, with the control as sender and the
 * call's arguments in the event data.
 */
using System;
using AxRealAudioObjects;
using Xunit;

public class AxRealAudioTests
{
    [Fact]
    public void PlayerEventsReachTheControlsHandlersWithTheControlAsSender()
    {
        var player = new AxRealAudio();
        var events = new AxRealAudioEventMulticaster(player);
        object gotoSender = null;
        DRealAudioEvents_OnGotoURLEvent gotoArgs = null;
        object closedSender = null;
        EventArgs closedArgs = null;
        player.OnGotoURL += (sender, e) => { gotoSender = sender; gotoArgs = e; };
        player.OnClipClosed += (sender, e) => { closedSender = sender; closedArgs = e; };

        events.OnGotoURL("http://radio.example/next", "_blank");
        // OnClipClosed takes no arguments, so the test only checks that its handler received a
        // non-null EventArgs.
        events.OnClipClosed();

        Assert.Same(player, gotoSender);
        Assert.Equal("http://radio.example/next", gotoArgs.url);
        Assert.Equal("_blank", gotoArgs.target);
        Assert.Same(player, closedSender);
        Assert.NotNull(closedArgs);
    }
}
