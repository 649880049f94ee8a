/// <summary>
/// The start the compiled program lacks: it runs the Small Basic program.
/// </summary>
internal static class Program
{
    private static void Main()
    {
        _SmallBasicProgram._Main();
    }
}
