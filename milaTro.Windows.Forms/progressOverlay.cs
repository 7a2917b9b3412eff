using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

using milaTro.Windows.Forms.Internal;

namespace milaTro.Windows.Forms
{
    /// <summary>
    /// Legt einen umrahmten Kasten mit Symbol, Titel, Beschreibung und Fortschrittsanzeige über das
    /// Besitzerformular, solange eine längere Arbeit läuft.
    /// </summary>
    [Designer(typeof(progressOverlayDesigner))]
    public class progressOverlay : Component
    {
        // The box is built on showOverlay and taken away again on hideOverlay; null while hidden.
        private Panel m_box;
        private PictureBox m_symbol;
        private Label m_title;
        private Label m_description;
        private ProgressBar m_progress;

        #region "Properties"

        /// <summary>
        /// Das Formular, über dem das Overlay angezeigt wird.
        /// </summary>
        [Category("Allgemein")]
        [Description("Das Formular, über dem das Overlay angezeigt wird.")]
        public Form Owner { get; set; }

        [Category("Allgemein")]
        [Description("Der Titel des Overlays.")]
        public string Title { get; set; } = "";

        [Category("Allgemein")]
        [Description("Die Beschreibung, was gerade gemacht wird.")]
        public string Description { get; set; } = "";

        [Category("Allgemein")]
        [Description("Legt das Symbol fest, welches neben dem Titel angezeigt werden soll.")]
        public Image Symbol { get; set; }

        [Category("Darstellung")]
        [Description("Die Hintergrundfarbe des Kastens.")]
        public Color backColor { get; set; } = Color.White;

        [Category("Darstellung")]
        [Description("Die Farbe des Rahmens.")]
        public Color frameColor { get; set; } = Color.DarkGray;

        [Category("Darstellung")]
        [Description("Die Schriftfarbe des Titels.")]
        public Color titleColor { get; set; } = Color.FromArgb(0, 51, 153);

        [Category("Darstellung")]
        [Description("Die Schriftart des Titels.")]
        public Font titleFont { get; set; } = new Font("Tahoma", 10);

        [Category("Darstellung")]
        [Description("Die Schriftfarbe der Beschreibung.")]
        public Color descriptionColor { get; set; } = Color.Black;

        [Category("Darstellung")]
        [Description("Die Schriftart der Beschreibung.")]
        public Font descriptionFont { get; set; } = new Font("Tahoma", 8);

        /// <summary>
        /// Indeterminate zeigt eine Animation, Normal den Wert von percentDone.
        /// </summary>
        [Category("Fortschritt")]
        [Description("Legt fest, ob der Fortschritt oder eine Animation angezeigt wird.")]
        [DefaultValue(ProgressBarState.Normal)]
        public ProgressBarState progressState { get; set; }

        /// <summary>
        /// Values outside 0 to 100 are kept here as given; the bar shows them cut to that range.
        /// </summary>
        [Category("Fortschritt")]
        [Description("Wie viel Prozent bereits erledigt sind.")]
        [DefaultValue(0)]
        public int percentDone { get; set; }

        #endregion

        #region "Methods"

        /// <summary>
        /// Zeigt das Overlay über dem Besitzerformular an. Ist es schon sichtbar, werden nur Texte und
        /// Fortschritt aufgefrischt.
        /// </summary>
        public void showOverlay()
        {
            if (m_box == null)
            {
                buildBox();
                Owner.Controls.Add(m_box);
            }
            applyValues();
            // Centred once; Anchor None keeps it centred when the owner is resized.
            m_box.Location = new Point(Math.Max(0, (Owner.ClientSize.Width - m_box.Width) / 2), Math.Max(0, (Owner.ClientSize.Height - m_box.Height) / 2));
            m_box.BringToFront();
            m_box.Visible = true;
            // Paint now, so the box is seen even when the caller blocks the UI thread next.
            m_box.Refresh();
        }

        /// <summary>
        /// Nimmt das Overlay vom Besitzerformular wieder weg.
        /// </summary>
        public void hideOverlay()
        {
            if (m_box == null)
                return;
            if (m_box.Parent != null)
                m_box.Parent.Controls.Remove(m_box);
            m_box.Dispose();
            m_box = null;
        }

        #endregion

        #region "Internal methods"

        private void buildBox()
        {
            m_box = new Panel();
            m_box.Size = new Size(380, 112);
            m_box.Anchor = AnchorStyles.None;
            m_box.Paint += box_Paint;

            m_symbol = new PictureBox();
            m_symbol.Location = new Point(14, 14);
            m_symbol.Size = new Size(32, 32);
            m_symbol.SizeMode = PictureBoxSizeMode.Zoom;

            m_title = new Label();
            m_title.AutoEllipsis = true;

            m_description = new Label();
            m_description.AutoEllipsis = true;

            m_progress = new ProgressBar();
            m_progress.Location = new Point(14, 82);
            m_progress.Size = new Size(352, 16);
            m_progress.Minimum = 0;
            m_progress.Maximum = 100;
            m_progress.MarqueeAnimationSpeed = 30;

            m_box.Controls.Add(m_symbol);
            m_box.Controls.Add(m_title);
            m_box.Controls.Add(m_description);
            m_box.Controls.Add(m_progress);
        }

        private void applyValues()
        {
            m_box.BackColor = backColor;

            // Without a symbol the texts start at the left margin.
            m_symbol.Image = Symbol;
            m_symbol.Visible = Symbol != null;
            int textLeft = Symbol != null ? 56 : 14;

            m_title.Text = Title;
            m_title.Font = titleFont;
            m_title.ForeColor = titleColor;
            m_title.Location = new Point(textLeft, 12);
            m_title.Size = new Size(m_box.Width - textLeft - 14, 22);

            m_description.Text = Description;
            m_description.Font = descriptionFont;
            m_description.ForeColor = descriptionColor;
            m_description.Location = new Point(textLeft, 36);
            m_description.Size = new Size(m_box.Width - textLeft - 14, 40);

            if (progressState == ProgressBarState.Indeterminate)
            {
                m_progress.Style = ProgressBarStyle.Marquee;
            }
            else
            {
                m_progress.Style = ProgressBarStyle.Continuous;
                m_progress.Value = percentDone;
            }
            m_box.Invalidate();
        }

        private void box_Paint(object sender, PaintEventArgs e)
        {
            // Two-pixel frame along the inner edge of the box.
            using (Pen framePen = new Pen(frameColor, 2))
            {
                e.Graphics.DrawRectangle(framePen, 1, 1, m_box.Width - 2, m_box.Height - 2);
            }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
                hideOverlay();
            base.Dispose(disposing);
        }

        #endregion
    }
}
