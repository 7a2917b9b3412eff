namespace milaTro.Windows.Forms
{
    /// <summary>
    /// Legt fest, wie die Fortschrittsanzeige eines progressOverlay dargestellt wird.
    /// </summary>
    public enum ProgressBarState
    {
        /// <summary>
        /// Der Balken zeigt den Wert von percentDone.
        /// </summary>
        Normal,
        /// <summary>
        /// Statt eines Wertes läuft eine Animation, solange die Dauer unbekannt ist.
        /// </summary>
        Indeterminate
    }
}
