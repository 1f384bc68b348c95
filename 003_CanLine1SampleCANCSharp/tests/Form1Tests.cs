/*
 * Drives a real Form1 as a user would, through the Window helper. Reflection fetches the form's
 * non-public control fields by name, an indexer sets and reads their text, and buttons are clicked
 * with PerformClick. Until pumps Windows messages while waiting, so the form's own timer and
 * handlers keep running on the test thread. Dialog closes the message box an action raises and
 * returns its text. The form works through the FTDI Adapter, where CAN1 and CAN2 share one bus, so
 * a frame sent on one channel shows up as received on the other.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using CanLine1_Sample_CAN_CSharp;
using Xunit;

/// <summary>Shows a real Form1 and works it as a user would: text, ticks, clicks, its own timer.</summary>
sealed class Window : IDisposable
{
    /// <summary>
    /// Instance fields of any visibility, since controls created by the designer are private
    /// fields.
    /// </summary>
    private const BindingFlags Any = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
    private readonly Form form;

    public Window(Form form)
    {
        this.form = form;
        // Showing the form and pumping once lets its load handlers run before the test touches it.
        form.Show();
        Application.DoEvents();
    }

    public T Get<T>(string name) where T : Control
    {
        // GetField returns null for an unknown name, so a misspelled control name ends in a
        // NullReferenceException here.
        return (T)form.GetType().GetField(name, Any).GetValue(form);
    }

    public string this[string name]
    {
        get { return Get<Control>(name).Text; }
        set { Get<Control>(name).Text = value; }
    }

    public void Click(string button)
    {
        Get<Button>(button).PerformClick();
    }

    public bool Until(Func<bool> done, int ms = 3000)
    {
        Stopwatch sw = Stopwatch.StartNew();
        while (!done())
        {
            if (sw.ElapsedMilliseconds > ms) return false;
            // Pumping messages is what lets Form1's timer tick and its handlers run; sleeping
            // alone would freeze the form.
            Application.DoEvents();
            Thread.Sleep(10);
        }
        return true;
    }

    /// <summary>Runs the action and closes the message box it shows; returns the box's text.</summary>
    public string Dialog(Action action)
    {
        // action blocks while a modal box is open, and the timer ticks inside that box's message
        // loop. Each tick closes every open form other than Form1, taking the text from a
        // msgbox_text field when that form's type has one and otherwise from its caption. If no
        // box appears, the result stays null.
        string text = null;
        using (System.Windows.Forms.Timer closer = new System.Windows.Forms.Timer { Interval = 100 })
        {
            closer.Tick += (s, e) =>
            {
                foreach (Form f in Application.OpenForms.Cast<Form>().Where(f => f != form).ToList())
                {
                    FieldInfo msg = f.GetType().GetField("msgbox_text", Any);
                    text = (null != msg) ? (string)msg.GetValue(f) : f.Text;
                    f.Close();
                }
            };
            closer.Start();
            action();
        }
        return text;
    }

    public void Dispose()
    {
        form.Close();
        form.Dispose();
        Application.DoEvents();
    }
}

public class Form1Tests
{
    private static Window Run()
    {
        Window w = new Window(new Form1());
        w.Click("button1");
        // button1 goes online, and both channel status boxes must read Online before the test
        // continues.
        Assert.True(w.Until(() => w["txbCan1Status"] == "Online" && w["txbCan2Status"] == "Online"));
        return w;
    }

    private static void StoreBox(Window w, int box, string id, string cycle)
    {
        w.Get<ComboBox>("cmbCycTx_BoxNo").SelectedIndex = box;
        w["txbCycTx_ID"] = id;
        w["txbCycTx_Interval"] = cycle;
        w.Click("button4");
        w.Get<CheckBox>("chkSendBox" + (box + 1)).Checked = true;
    }

    [Fact]
    public void RunGoesOnline()
    {
        using (Window w = Run())
        {
            Assert.Equal(Color.Lime, w.Get<TextBox>("txbCan2Status").BackColor);
            // Running again while online is expected to report an open error, because the Adapter
            // refuses a second open.
            Assert.Equal("USB Driver Open Error", w.Dialog(() => w.Click("button1")));
        }
    }

    [Fact]
    public void StopGoesOffline()
    {
        using (Window w = Run())
        {
            w.Click("button2");
            Assert.True(w.Until(() => w["txbCan1Status"] == "Offline" && w["txbCan2Status"] == "Offline"));
        }
    }

    [Fact]
    public void SingleTx()
    {
        using (Window w = new Window(new Form1()))
        {
            Assert.StartsWith("Cannot transmit while offline.", w.Dialog(() => w.Click("button3")));
            w.Click("button1");
            w["txbTx_ID"] = "123";
            w["txbTx_DLC"] = "2";
            Assert.True(w.Until(() => w["txbCan1Status"] == "Online"));
            w.Click("button3");
            Assert.True(w.Until(() => w["txbTxCount"] == "1" && w["txbRxCount"] == "1"));
            // CAN1 sends ID 123 with DLC 2, so only 11 and 22 travel and D2 reads 00. CAN2 shows
            // the same frame as received.
            Assert.Equal(new[] { "CAN1", "123", "2", "11", "22", "00" }, new[] { w["txbTxCmp_Ch"], w["txbTxCmp_ID"], w["txbTxCmp_DLC"], w["txbTxCmp_D0"], w["txbTxCmp_D1"], w["txbTxCmp_D2"] });
            Assert.Equal(new[] { "CAN2", "123", "2", "11", "22", "00" }, new[] { w["txbRx_Ch"], w["txbRx_ID"], w["txbRx_DLC"], w["txbRx_D0"], w["txbRx_D1"], w["txbRx_D2"] });
            w["txbTx_D0"] = "";
            // With D0 emptied, the form rejects the input and sends nothing, so the transmit count
            // stays 1.
            Assert.StartsWith("Invalid input.", w.Dialog(() => w.Click("button3")));
            Assert.False(w.Until(() => w["txbTxCount"] != "1", 300));
        }
    }

    [Fact]
    public void IdFilterOnCan2()
    {
        using (Window w = new Window(new Form1()))
        {
            w.Get<CheckBox>("chkCAN2_Filter").Checked = true;
            w["txbCAN2_IdFrom"] = "1G0";
            Assert.EndsWith("CAN2 Set ID Filetr Error", w.Dialog(() => w.Click("button1")));
            // button2 takes the form offline before the corrected ID is tried.
            w.Click("button2");
            w["txbCAN2_IdFrom"] = "100";
            w.Click("button1");
            Assert.True(w.Until(() => w["txbCan2Status"] == "Online"));
            w.Click("button3");
            Assert.True(w.Until(() => w["txbTxCount"] == "1"));
            // The first frame goes out with the ID already in the form, and CAN2's filter is
            // expected to drop it, leaving the receive count empty. ID 150 then passes.
            Assert.False(w.Until(() => w["txbRxCount"] != "", 300));
            w["txbTx_ID"] = "150";
            w.Click("button3");
            Assert.True(w.Until(() => w["txbRxCount"] == "1"));
            Assert.Equal("150", w["txbRx_ID"]);
        }
    }

    [Fact]
    public void UpdateTxBox()
    {
        using (Window w = Run())
        {
            // Index 1 selects CAN2 for both cyclic channel choices, so box 2 sends on CAN2 and
            // CAN1 receives. The first send comes at once despite the 1000 ms interval, since
            // every box starts out due.
            w.Get<ComboBox>("cmbCycTx_Ch").SelectedIndex = 1;
            w.Get<ComboBox>("cmbCycTx2_Ch").SelectedIndex = 1;
            StoreBox(w, 2, "321", "1000");
            w.Click("button5");
            Assert.True(w.Until(() => w["txbTxCmp_ID"] == "321"));
            Assert.Equal("CAN2", w["txbTxCmp_Ch"]);
            Assert.Equal("CAN1", w["txbRx_Ch"]);
        }
    }

    [Fact]
    public void IntervalSendAndStop()
    {
        using (Window w = Run())
        {
            StoreBox(w, 0, "7FF", "20");
            w.Click("button5");
            // Prefixing "0" lets an empty count parse as zero.
            Assert.True(w.Until(() => int.Parse("0" + w["txbTxCount"]) >= 3));
            w.Click("button6");
            // Pump for 200 ms so frames sent before the stop are counted, then require the count
            // to stay put for another 300 ms.
            w.Until(() => false, 200);
            string count = w["txbTxCount"];
            Assert.False(w.Until(() => w["txbTxCount"] != count, 300));
        }
    }

    [Fact]
    public void ScheduleSendEnds()
    {
        using (Window w = Run())
        {
            StoreBox(w, 0, "100", "10");
            StoreBox(w, 1, "200", "10");
            // Schedule mode with two rounds over boxes 0 and 1 sends 100, 200, 100, 200: four
            // frames ending with 200, after which the end label turns blue.
            w.Get<RadioButton>("rdoSchedule").Checked = true;
            w["txbRepeatCount"] = "2";
            w.Click("button5");
            Label end = w.Get<Label>("lblCan1ScheduleEnd");
            Assert.True(w.Until(() => end.BackColor == Color.Blue));
            Assert.Equal("4", w["txbTxCount"]);
            Assert.Equal("200", w["txbTxCmp_ID"]);
        }
    }
    [Fact]
    public void RunFilterWithOneFieldOpensTheOtherEnd()
    {
        using (Window w = new Window(new Form1()))
        {
            // CAN1 gets an empty upper bound and CAN2 an empty lower bound; the form is expected
            // to open each one to the end of the 11-bit range.
            w.Get<CheckBox>("chkCAN1_Filter").Checked = true;
            w["txbCAN1_IdTo"] = "";
            w.Get<CheckBox>("chkCAN2_Filter").Checked = true;
            w["txbCAN2_IdFrom"] = "";
            w.Click("button1");
            Assert.True(w.Until(() => w["txbCan2Status"] == "Online"));
            // channel, ID, frames received so far: CAN1 takes 100..7FF, CAN2 takes 000..1FF
            string[] steps = { "1 7FF 1", "0 7FF 1", "0 050 2", "1 050 2" };
            for (int i = 0; i < steps.Length; i++)
            {
                // Each step sends on channel 0 (CAN1) or 1 (CAN2), and the other channel receives
                // if its filter allows. 7FF from CAN2 passes CAN1's range (count 1). 7FF from CAN1
                // misses CAN2 (still 1). 050 from CAN1 passes (2). 050 from CAN2 misses CAN1
                // (still 2).
                string[] step = steps[i].Split(' ');
                w.Get<ComboBox>("cmbTx_Ch").SelectedIndex = int.Parse(step[0]);
                w["txbTx_ID"] = step[1];
                w.Click("button3");
                Assert.True(w.Until(() => w["txbTxCount"] == (i + 1).ToString()));
                // A short pump so that a receipt, if any, is shown before the receive count is
                // compared.
                w.Until(() => false, 100);
                Assert.Equal(step[2], w["txbRxCount"]);
            }
            Assert.Equal(new[] { "CAN2", "050" }, new[] { w["txbRx_Ch"], w["txbRx_ID"] });
        }
    }
}
