// Start of the data services: to come.
internal static class Program
{
    private static void Main() { }
}
