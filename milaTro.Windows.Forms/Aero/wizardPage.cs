using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace milaTro.Windows.Forms.Aero
{
    /// <summary>
    /// Stellt eine Seite im Wizard dar.
    /// </summary>
    [ToolboxItem(false)]
    public class wizardPage : UserControl
    {
        public wizardPage()
        {
            // Default size and font give derived pages a consistent layout in the designer before
            // the host sizes them.
            Size = new Size(476, 229);
            Font = new Font("Segoe UI", 8);
        }

        /// <summary>
        /// Der Titel der im Assistenten angezeigt werden soll.
        /// </summary>
        [Category("Appearance")]
        [Description("Der Titel der im Assistenten angezeigt werden soll.")]
        public string pageTitle { get; set; }

        /// <summary>
        /// Gibt den den aktuellen Wizard-Host zurück.
        /// </summary>
        [Browsable(false)]
        public Wizard Host { get; internal set; }

        #region "Events"

        /// <summary>
        /// Die Seite wird in Ihrer Gültigkeit überprüft. Ist die Seite gültig, werden Ja zurückgegeben
        /// und der Wizard navigiert weiter. Das Standarverhalten ist, dass an dieser Stelle immer Ja zurückgegeben wird.
        /// </summary>
        /// <returns>Gibt an, ob die Seite gültig ist.</returns>
        public virtual bool validatePage()
        {
            return true;
        }

        /// <summary>
        /// Wenn die Seite aufgerufen wird, wird diese Methode aufgerufen. Die Standardimplementation
        /// ist absichtlich leer.
        /// </summary>
        /// <param name="Data">Eine Liste der benötigten Daten für die Seite.</param>
        public virtual void setData(Dictionary<object, object> Data)
        {
            
        }

        /// <summary>
        /// Wenn für die Seite die Daten abgerufen werden sollen wird diese Methode aufgerufen.
        /// Über die Rückgabewerte werden die Daten wieder dem Wizard zur Verfügung gestellt. Die Standardimplementation
        /// gibt einen leeren Dictionary zurück.
        /// </summary>
        public virtual Dictionary<object, object> getData()
        {
            // A new empty dictionary is returned on each call, so callers can modify it without
            // affecting other pages.
            return new Dictionary<object, object>();
        }
        #endregion
    }
}
