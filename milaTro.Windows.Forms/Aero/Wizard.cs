using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;

namespace milaTro.Windows.Forms.Aero
{
    /// <summary>
    /// Ein Assistent, der seine wizardPages nacheinander anzeigt.
    /// </summary>
    public partial class Wizard : Form
    {
        private List<wizardPageCollectionItem> m_pages = new List<wizardPageCollectionItem>();
        private Dictionary<object, object> m_data = new Dictionary<object, object>();
        // Index of the page shown, -1 before the first page is shown.
        private int m_index = -1;

        public Wizard()
        {
            InitializeComponent();
        }

        #region "Properties"

        /// <summary>
        /// Die Seiten des Assistenten in ihrer Reihenfolge.
        /// </summary>
        [Category("Wizard")]
        [Description("Die Seiten des Assistenten in ihrer Reihenfolge.")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public List<wizardPageCollectionItem> Pages
        {
            get { return m_pages; }
        }

        /// <summary>
        /// Die Daten, die die Seiten über getData gesammelt haben.
        /// </summary>
        [Browsable(false)]
        public Dictionary<object, object> Data
        {
            get { return m_data; }
        }

        #endregion

        #region "Events"

        /// <summary>
        /// Wird ausgelöst, wenn eine andere Seite angezeigt wird.
        /// </summary>
        public event EventHandler<wizardPageChangedEventArgs> pageChanged;

        #endregion

        #region "Navigation"

        protected override void OnLoad(EventArgs e)
        {
            base.OnLoad(e);
            foreach (wizardPageCollectionItem item in m_pages)
            {
                item.Page.Host = this;
            }
            if (m_pages.Count > 0)
            {
                m_pages[0].Page.setData(m_data);
                showPage(0);
            }
        }

        private void showPage(int index)
        {
            m_index = index;
            wizardPage page = m_pages[index].Page;
            pnl_page.Controls.Clear();
            page.Dock = DockStyle.Fill;
            pnl_page.Controls.Add(page);
            lbl_title.Text = page.pageTitle;

            btn_back.Enabled = index > 0;
            btn_next.Text = index == m_pages.Count - 1 ? "Fertig stellen" : "Weiter >";

            pageChanged?.Invoke(this, new wizardPageChangedEventArgs(m_pages[index]));
        }

        /// <summary>
        /// Moves on only if the page says it is valid; its data is merged into the wizard's data
        /// (a key already there is overwritten) and handed to the next page. On the last page the
        /// wizard closes with OK instead.
        /// </summary>
        private void btn_next_Click(object sender, EventArgs e)
        {
            wizardPage page = m_pages[m_index].Page;
            if (!page.validatePage())
                return;
            foreach (KeyValuePair<object, object> entry in page.getData())
            {
                m_data[entry.Key] = entry.Value;
            }
            if (m_index == m_pages.Count - 1)
            {
                DialogResult = DialogResult.OK;
                Close();
                return;
            }
            m_pages[m_index + 1].Page.setData(m_data);
            showPage(m_index + 1);
        }

        private void btn_back_Click(object sender, EventArgs e)
        {
            if (m_index > 0)
                showPage(m_index - 1);
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            DialogResult = DialogResult.Cancel;
            Close();
        }

        #endregion
    }
}
