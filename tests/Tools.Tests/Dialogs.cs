using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;

namespace Tools.Tests
{
    /// <summary>
    /// Answers the message boxes that come up while a test runs: keeps each box's title and
    /// closes it with the answer that Answer gives for it.
    /// </summary>
    public sealed class Dialogs : IDisposable
    {
        public readonly List<string> Titles = new List<string>();
        public Func<Form, DialogResult> Answer = f => DialogResult.OK;
        private readonly Timer tick = new Timer { Interval = 200 };

        public Dialogs()
        {
            tick.Tick += (s, e) =>
            {
                foreach (Form f in Application.OpenForms.Cast<Form>().ToList())
                    if (f.Modal && f.Visible)
                    {
                        Titles.Add(f.Text);
                        f.DialogResult = Answer(f);
                    }
            };
            tick.Start();
        }

        public void Dispose()
        {
            tick.Dispose();
        }
    }
}
