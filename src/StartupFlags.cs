/// <summary>
/// Holds a single process-wide on/off switch in static state.
/// </summary>
public class StartupFlags
{
    /// <summary>
    /// Starts false until assigned; being internal, only code in this assembly can set it.
    /// </summary>
    internal static bool Enabled;
}
