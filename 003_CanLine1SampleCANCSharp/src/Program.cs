/*
 * Runs the sample's Windows Forms message loop with Form1 as its main window.
 */
using System;
using System.Windows.Forms;

namespace CanLine1_Sample_CAN_CSharp
{
    static class Program
    {
        [STAThread]
        static void Main()
        {
            Application.Run(new Form1());
        }
    }
}
