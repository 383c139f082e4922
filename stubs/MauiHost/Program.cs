// Stand-in for a .NET MAUI platform (phone or desktop), none of which runs here. It does the
// platform's part and no more: registers the one platform service the page asks for, starts the
// app through MauiProgram, takes its Window's page, and in place of a screen reads lines from
// standard input: "Name=text" types text into the Entry of that x:Name, a bare "Name" presses the
// Button of that x:Name, after which every Entry is printed as "Name=text".
using Dispersion;
using Microsoft.Extensions.DependencyInjection;
using Microsoft.Maui.Controls.Internals;

#pragma warning disable CS0612, CS0618 // the page's FontSize="Default" still asks for this obsolete service

namespace MauiHost;

public class FontNamedSizeService : IFontNamedSizeService
{
	public double GetNamedSize(NamedSize size, Type targetElementType, bool useOldSizes)
	{
		return size switch
		{
			NamedSize.Micro => 10,
			NamedSize.Small => 12,
			NamedSize.Large => 20,
			_ => 14,
		};
	}
}

public static class Platform
{
	public static Page Start()
	{
		DependencyService.Register<IFontNamedSizeService, FontNamedSizeService>();
		var mauiApp = MauiProgram.CreateMauiApp();
		var app = mauiApp.Services.GetRequiredService<IApplication>();
		var window = (Window)app.CreateWindow(new ActivationState(new MauiContext(mauiApp.Services)));
		return window.Page!;
	}

	public static void Main()
	{
		var page = Start();
		string? line;
		while ((line = Console.ReadLine()) != null)
		{
			var parts = line.Split('=', 2);
			var element = page.FindByName(parts[0]);
			if (parts.Length == 2)
			{
				((Entry)element).Text = parts[1];
				continue;
			}
			((IButtonController)element).SendClicked();
			foreach (var entry in page.GetVisualTreeDescendants().OfType<Entry>())
				Console.WriteLine($"{entry.StyleId}={entry.Text}");
		}
	}
}
