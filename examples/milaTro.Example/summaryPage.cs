using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using milaTro.Windows.Forms.Aero;

namespace milaTro.Example
{
    /// <summary>
    /// Zweite Seite: zeigt, was die erste Seite über getData weitergegeben hat.
    /// </summary>
    class summaryPage : wizardPage
    {
        private Label lbl_summary = new Label { Location = new Point(0, 20), AutoSize = true };

        public summaryPage()
        {
            pageTitle = "Zusammenfassung";
            Controls.Add(lbl_summary);
        }

        public override void setData(Dictionary<object, object> Data)
        {
            lbl_summary.Text = "Linie " + Data["Linie"] + " nach " + Data["Ziel"] + " wird angelegt.";
        }
    }
}
