namespace milaTro.Windows.Forms
{
    /// <summary>
    /// Das Symbol, das ein commandButton links neben seinem Text zeigt.
    /// </summary>
    public enum commandButtonIcons
    {
        /// <summary>
        /// Der grüne Pfeil eines Befehlslinks.
        /// </summary>
        Arrow,
        /// <summary>
        /// Das Schild für Aktionen, die Administratorrechte benötigen.
        /// </summary>
        Shield
    }
}
