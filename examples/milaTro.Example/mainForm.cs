using System;
using System.Drawing;
using System.Windows.Forms;
using milaTro.Windows.Forms;
using milaTro.Windows.Forms.Aero;

namespace milaTro.Example
{
    /// <summary>
    /// Zeigt die Steuerelemente von milaTro.Windows.Forms: commandButton, messageBoxEx,
    /// progressOverlay und Wizard.
    /// </summary>
    class mainForm : Form
    {
        private commandButton cb_message;
        private commandButton cb_overlay;
        private commandButton cb_wizard;
        private TextBox txt_log;
        private progressOverlay po_load;
        private Timer tmr_progress;
        private int m_step;

        public mainForm()
        {
            Text = "milaTro.Windows.Forms Beispiel";
            ClientSize = new Size(520, 380);
            BackColor = Color.White;
            StartPosition = FormStartPosition.CenterScreen;

            cb_message = new commandButton { Text = "Meldung anzeigen", Description = "Zeigt eine messageBoxEx mit Anweisung und Inhalt.", Location = new Point(12, 12), Size = new Size(496, 58), BackColor = Color.White };
            cb_overlay = new commandButton { Text = "Fortschritt anzeigen", Description = "Legt das progressOverlay über dieses Fenster, bis 100 % erreicht sind.", Location = new Point(12, 76), Size = new Size(496, 58), BackColor = Color.White };
            cb_wizard = new commandButton { Text = "Assistent starten", Description = "Öffnet einen Wizard mit zwei Seiten.", commandButtonIcon = commandButtonIcons.Shield, Location = new Point(12, 140), Size = new Size(496, 58), BackColor = Color.White };
            txt_log = new TextBox { Multiline = true, ReadOnly = true, ScrollBars = ScrollBars.Vertical, Location = new Point(12, 210), Size = new Size(496, 158), BackColor = Color.White };
            cb_message.Click += cb_message_Click;
            cb_overlay.Click += cb_overlay_Click;
            cb_wizard.Click += cb_wizard_Click;
            Controls.AddRange(new Control[] { cb_message, cb_overlay, cb_wizard, txt_log });

            po_load = new progressOverlay
            {
                Owner = this,
                Title = "Daten werden geladen",
                Symbol = SystemIcons.Information.ToBitmap(),
                titleColor = Color.FromArgb(0, 51, 151),
                frameColor = Color.DarkGray
            };
            tmr_progress = new Timer { Interval = 150 };
            tmr_progress.Tick += tmr_progress_Tick;
        }

        private void log(string text)
        {
            txt_log.AppendText(text + Environment.NewLine);
        }

        private void cb_message_Click(object sender, EventArgs e)
        {
            DialogResult result = messageBoxEx.Show(this, "Beispiel", "Die Datei wurde gespeichert.", "Die gewählte Antwort wird unten im Protokoll vermerkt.", MessageBoxButtons.YesNo, MessageBoxIcon.Question);
            log("messageBoxEx: " + result);
        }

        private void cb_overlay_Click(object sender, EventArgs e)
        {
            // First a few ticks with the animation, then the bar counts up to 100 %.
            m_step = 0;
            po_load.progressState = ProgressBarState.Indeterminate;
            po_load.Description = "Vorbereiten ...";
            po_load.showOverlay();
            tmr_progress.Start();
        }

        private void tmr_progress_Tick(object sender, EventArgs e)
        {
            m_step++;
            if (m_step < 10)
                return;
            int percent = (m_step - 10) * 5;
            if (percent > 100)
            {
                tmr_progress.Stop();
                po_load.hideOverlay();
                log("progressOverlay: fertig");
                return;
            }
            po_load.progressState = ProgressBarState.Normal;
            po_load.percentDone = percent;
            po_load.Description = percent + " % erledigt";
            po_load.showOverlay();
        }

        private void cb_wizard_Click(object sender, EventArgs e)
        {
            using (Wizard wizard = new Wizard())
            {
                wizard.Text = "Neue Linie";
                wizard.Pages.Add(new wizardPageCollectionItem(new linePage()));
                wizard.Pages.Add(new wizardPageCollectionItem(new summaryPage()));
                wizard.pageChanged += (s, args) => log("Wizard: Seite \"" + args.newPage.Page.pageTitle + "\"");
                if (wizard.ShowDialog(this) == DialogResult.OK)
                    log("Wizard: Linie " + wizard.Data["Linie"] + " nach " + wizard.Data["Ziel"]);
            }
        }
    }
}
