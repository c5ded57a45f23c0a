/// <summary>
/// Holds one static boolean, visible across the assembly and false until set.
/// </summary>
public class GlobalFlags
{
    internal static bool flag;
}
