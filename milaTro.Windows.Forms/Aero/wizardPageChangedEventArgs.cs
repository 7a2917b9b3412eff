/*
 * Event data naming the wizard page that has just become current; only this assembly can construct
 * it.
 */
using System;

namespace milaTro.Windows.Forms.Aero
{
    public class wizardPageChangedEventArgs : EventArgs
    {
        internal wizardPageChangedEventArgs(wizardPageCollectionItem Page)
        {
            newPage = Page;
        }

        public wizardPageCollectionItem newPage { get; internal set; }
    }
}
