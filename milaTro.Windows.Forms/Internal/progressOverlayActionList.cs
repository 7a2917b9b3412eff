/*
 * Exposes four progressOverlay properties as smart-tag entries for the designer. Getters read the
 * control directly. Setters pass the property name to SetPropertyByName in smartTagActionListBase.
 * AddActionItems lists the entries under one header.
 */
using System.Windows.Forms.Design;
using System.Drawing;
using System.Windows.Forms;
using milaTro.Windows.Forms;

namespace milaTro.Windows.Forms.Internal
{
    class progressOverlayActionList : smartTagActionListBase
    {
        private progressOverlay m_control;

        /// <summary>
        /// The cast requires the component to be a progressOverlay; any other component type throws
        /// InvalidCastException here.
        /// </summary>
        public progressOverlayActionList(System.ComponentModel.IComponent component) : base(component)
        {
            m_control = (progressOverlay)component;
        }

        public Form Owner
        {
            get { return m_control.Owner; }
            // The string must match the control's property name exactly, because the setter looks
            // the property up by that name.
            set { base.SetPropertyByName(m_control, "Owner", value); }
        }

        public System.Drawing.Image Symbol
        {
            get { return m_control.Symbol; }
            set { SetPropertyByName(m_control, "Symbol", value); }
        }

        public string Title
        {
            get { return m_control.Title; }
            set { SetPropertyByName(m_control, "Title", value); }
        }

        public string Description
        {
            get { return m_control.Description; }
            set { SetPropertyByName(m_control, "Description", value); }
        }

        /// <summary>
        /// Adds one header and four property entries, all in the "Allgemein" category; only Symbol
        /// gets description text.
        /// </summary>
        public override void AddActionItems()
        {
            AddActionHeader("Allgemein");
            AddActionProperty("Owner", "Owner", "Allgemein", "");
            AddActionProperty("Symbol", "Symbol", "Allgemein", "Legt das Symbol fest, welches neben dem Titel angezeigt werden soll.");
            AddActionProperty("Title", "Titel", "Allgemein", "");
            AddActionProperty("Description", "Beschreibung", "Allgemein", "");
        }
    }
}
