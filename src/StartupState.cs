/*
 * Holds one process-wide flag, Initialized, which defaults to false.
 */
#pragma warning disable

public class StartupState
{
    internal static bool Initialized;
}
