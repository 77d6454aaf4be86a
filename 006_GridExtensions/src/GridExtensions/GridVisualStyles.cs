namespace GridExtensions
{
    /// <summary>The colour scheme a report grid is drawn in.</summary>
    public enum GridVisualStyles
    {
        SystemTheme,
        Office2003,
        Office2007Blue,
        Office2007Black,
        Office2007Silver
    }
}
