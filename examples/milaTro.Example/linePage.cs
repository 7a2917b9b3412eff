using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using milaTro.Windows.Forms.Aero;

namespace milaTro.Example
{
    /// <summary>
    /// Erste Seite: Linie und Ziel; ohne Linie geht es nicht weiter.
    /// </summary>
    class linePage : wizardPage
    {
        private TextBox txt_line = new TextBox { Location = new Point(100, 20), Width = 200 };
        private TextBox txt_destination = new TextBox { Location = new Point(100, 52), Width = 200 };

        public linePage()
        {
            pageTitle = "Linie und Ziel eingeben";
            Controls.Add(new Label { Text = "Linie:", Location = new Point(0, 23), AutoSize = true });
            Controls.Add(new Label { Text = "Ziel:", Location = new Point(0, 55), AutoSize = true });
            Controls.Add(txt_line);
            Controls.Add(txt_destination);
        }

        public override bool validatePage()
        {
            if (txt_line.Text.Trim().Length == 0)
            {
                MessageBox.Show(this, "Bitte eine Linie eingeben.", "Linie", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return false;
            }
            return true;
        }

        public override Dictionary<object, object> getData()
        {
            return new Dictionary<object, object> { { "Linie", txt_line.Text }, { "Ziel", txt_destination.Text } };
        }
    }
}
