// Delivers one event through each ActiveX wrapper part the way its control does (through the
// wrapper's EventMulticaster) and prints what the handler received. The controls themselves need
// Windows and their COM servers: under Mono each part shows that it can't be created.
namespace Example
{
	internal static class Program
	{
		private static void Main()
		{
			MyHoverButtonExample.Run();
			WOW2LibExample.Run();
			GaldaNorExample.Run();
			OutlookExample.Run();
		}
	}
}
