namespace milaTro.Windows.Forms
{
    /// <summary>
    /// Die beiden Zustände eines Schalters.
    /// </summary>
    public enum switchButtonStates
    {
        Off,
        On
    }
}
