/*
 * Drives a started MainPage by typing into Entries and pressing Buttons by x:Name, then checks the
 * formatted results; separately checks MainPage.Property2D's wave solution against the dispersion
 * and group-velocity formulas.
 */
namespace Dispersion;

public class MainPageTests
{
	/// <summary>
	/// SendClicked raises the button's Clicked event, so the page's click handler runs as if
	/// tapped.
	/// </summary>
	private static void Press(Page page, string name)
	{
		((IButtonController)page.FindByName(name)).SendClicked();
	}

	private static void Enter(Page page, string name, string text)
	{
		page.FindByName<Entry>(name).Text = text;
	}

	[Fact]
	public void ConfirmShowsWaveOfDepthAndPeriod()
	{
		var page = MauiHost.Platform.Start();
		Assert.IsType<MainPage>(page);
		Enter(page, "Depth", "10");
		Enter(page, "Period", "8");
		Press(page, "Button1_Btn");
		// These values agree with each other: 70.854 / 8 = 8.857 in Velocity, and 2π / 70.854 ≈
		// 0.089 in Freq.
		Assert.Equal("70.854", page.FindByName<Entry>("Length").Text);
		Assert.Equal("0.089", page.FindByName<Entry>("Freq").Text);
		Assert.Equal("8.857", page.FindByName<Entry>("Velocity").Text);
		Assert.Equal("7.174", page.FindByName<Entry>("Group").Text);
	}

	[Fact]
	public void ResetBlanksAllSixEntries()
	{
		var page = MauiHost.Platform.Start();
		Enter(page, "Depth", "2");
		Enter(page, "Period", "10");
		Press(page, "Button1_Btn");
		Press(page, "Button2_Btn");
		foreach (var name in new[] { "Depth", "Period", "Length", "Freq", "Velocity", "Group" })
			Assert.Equal(" ", page.FindByName<Entry>(name).Text);
	}

	[Fact]
	public void ConfirmOnBlankOrNonNumericEntriesComputesNothing()
	{
		var page = MauiHost.Platform.Start();
		Press(page, "Button2_Btn");
		// Confirm on the blanked entries must not throw; then a non-numeric Period must leave
		// Length blank.
		Press(page, "Button1_Btn");
		Enter(page, "Depth", "10");
		Enter(page, "Period", "eight");
		Press(page, "Button1_Btn");
		Assert.Equal(" ", page.FindByName<Entry>("Length").Text);
	}

	// Start kh below 1, from 1 to 100, and above 100: Newton's three branches.
	[Theory]
	[InlineData(2.0, 10.0)]
	[InlineData(50.0, 5.0)]
	[InlineData(1000.0, 5.0)]
	public void SolvesDispersionRelation(double d, double T)
	{
		var wave = new MainPage.Property2D();
		wave.SetParameter(d, T);
		double omega = 2 * Math.PI / T;
		// ω² = g·k·tanh(kd) with g = 9.8, checked to four decimals.
		Assert.Equal(omega * omega, 9.8 * wave.k * Math.Tanh(wave.k * d), 4);
		Assert.Equal(2 * Math.PI / wave.k, wave.L, 3);
		Assert.Equal(wave.L / T, wave.C, 6);
		double kh = wave.k * d;
		// Group velocity Cg = C/2 · (1 + 2kh / sinh 2kh).
		Assert.Equal(wave.C / 2 * (1 + 2 * kh / Math.Sinh(2 * kh)), wave.Cg, 6);
	}

	[Fact]
	public void Get_zGivesSurfaceElevation()
	{
		var wave = new MainPage.Property2D();
		wave.SetParameter(10, 8, 2, 0.5);
		// Amplitude is 2 / 2 = 1; phase is k·35/10 − (2π/8)·3 + 0.5.
		double expected = 2 / 2.0 * Math.Cos(wave.k * 35 / 10 - 2 * Math.PI / 8 * 3 + 0.5);
		Assert.Equal(expected, wave.Get_z(3, 35, 1, wave.k), 9);
	}
}
