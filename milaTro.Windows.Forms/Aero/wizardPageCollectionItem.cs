using System.ComponentModel;

namespace milaTro.Windows.Forms.Aero
{
    /// <summary>
    /// Ein Eintrag in der Seitenliste des Wizards.
    /// </summary>
    public class wizardPageCollectionItem
    {
        public wizardPageCollectionItem()
        {
        }

        public wizardPageCollectionItem(wizardPage Page)
        {
            this.Page = Page;
        }

        /// <summary>
        /// Die Seite, die dieser Eintrag im Wizard anzeigt.
        /// </summary>
        [Description("Die Seite, die dieser Eintrag im Wizard anzeigt.")]
        public wizardPage Page { get; set; }
    }
}
