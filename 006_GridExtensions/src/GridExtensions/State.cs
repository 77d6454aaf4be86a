namespace GridExtensions
{
    /// <summary>Where a grid is in its set-up.</summary>
    public enum State
    {
        NotInitialized,
        Initializing,
        Initialized
    }
}
