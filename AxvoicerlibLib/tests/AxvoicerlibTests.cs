/*
 * Checks three things about the Axvoicerlib wrapper. A call made before the control is created
 * must throw. After CreateControl, calls return the control's results and its events reach
 * handlers once messages are pumped. The event multicaster must turn each sink call into the
 * matching wrapper event.
 */
using System.Threading;
using System.Windows.Forms;
using AxvoicerlibLib;
using Xunit;

public class AxvoicerlibTests
{
    [Fact]
    public void ACallBeforeTheControlExistsThrows()
    {
        Assert.Throws<AxHost.InvalidActiveXStateException>(() => new Axvoicerlib().StartVoicerLib());
    }

    [Fact]
    public void CallsReachTheControlAndItsEventsComeBack()
    {
        Axvoicerlib vlib = new Axvoicerlib();
        vlib.CreateControl();
        short dialled = 0;
        vlib.OnAfterDial += (sender, e) => dialled = e.port;

        Assert.Equal(0, vlib.StartVoicerLib());
        Assert.True(vlib.DriverEnabled);
        Assert.Equal(0, vlib.Dial(3, "12", 0, 1));
        // Polls for up to about two seconds (200 × 10 ms), pumping messages so an event delivered
        // through the message loop can run the handler; dialled stays 0 until then, so 0 means not
        // yet.
        for (int i = 0; i < 200 && dialled == 0; i++)
        {
            Application.DoEvents();
            Thread.Sleep(10);
        }
        Assert.Equal(3, dialled);
    }

    [Fact]
    public void TheMulticasterRaisesTheEventsFormOneDoesNotHandle()
    {
        Axvoicerlib vlib = new Axvoicerlib();
        // The control is never created here, so the events below are expected to fire without
        // CreateControl.
        AxvoicerlibEventMulticaster sink = new AxvoicerlibEventMulticaster(vlib);
        string seen = "";
        vlib.OnChannel += (sender, e) => seen += (sender == vlib) + " channel " + e.oldPort + ">" + e.newPort + ";";
        vlib.OnNameID += (sender, e) => seen += "name " + e.port + " " + e.name + ";";
        vlib.OnText += (sender, e) => seen += "text " + e.port + ";";
        vlib.OnReverseCharging += (sender, e) => seen += "reverse " + e.port + ";";
        vlib.OnErrorNodeConfig += (sender, e) => seen += "node " + e.card + " " + e.span + " " + e.alarmCode + " " + e.alarmData + ";";

        sink.OnChannel(1, 2);
        sink.OnNameID(3, "Ana");
        sink.OnText(4);
        sink.OnReverseCharging(5);
        sink.OnErrorNodeConfig(6, 7, 8, 9);

        // sender == vlib prints True, so this string also checks the sender; its parts follow the
        // order of the sink calls above.
        Assert.Equal("True channel 1>2;name 3 Ana;text 4;reverse 5;node 6 7 8 9;", seen);
    }
}
