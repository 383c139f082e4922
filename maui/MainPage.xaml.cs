/*
 * Computes linear water-wave dispersion properties from a depth and period typed into the page.
 * The Set handler parses both fields and passes them to a Property2D, which solves for kd by
 * Newton iteration and derives the wave number, wavelength, phase speed and group speed. The
 * handler then writes those four values back with three decimals, and Reset blanks every field.
 */
namespace Dispersion;

public partial class MainPage : ContentPage
{
	public MainPage()
	{
		InitializeComponent();
	}

	private void Set_Clicked(object sender, EventArgs e)
	{
		
		// Blank or non-numeric text, including the space Reset leaves, is reported and not computed.
		if (!double.TryParse(Depth.Text, out double valueD) || !double.TryParse(Period.Text, out double valueT))
		{
			DisplayAlertAsync("輸入錯誤", "水深與週期須為數字", "OK");
			return;
		}

		Property2D Regular2 = new Property2D();
		Regular2.SetParameter(valueD, valueT);
		Freq.Text= Regular2.k.ToString("f3");
		Length.Text = Regular2.L.ToString("f3");
		Velocity.Text =Regular2.C.ToString("f3");
		Group.Text =Regular2.Cg.ToString("f3");
	}

	private void Reset_Clicked(object sender, EventArgs e)
	{
		Freq.Text = " ";
		Length.Text = " ";
		Velocity.Text = " ";
		Group.Text = " ";
		Depth.Text = " ";
		Period.Text = " ";
	
	

		
	}

	public class Property2D
	{
		/// <summary>
		/// H and eps are set only by the four-argument overload and read only by Get_z.
		/// </summary>
		public double k, L, C, Cg, d, H, T, eps;
		
		public void SetParameter(double d_in, double T_in)
		{
			d = d_in;
			T = T_in;
							
			Newton();
		}
		public void SetParameter(double d_in, double T_in,double H_in,double eps_in)
		{
			d = d_in;
			T = T_in;
			H = H_in;
			eps=eps_in;
			Newton();
		}

		/// <summary>
		/// Returns surface elevation H/2·cos(kx − ωt + eps) with x scaled down by 10; the parameter
		/// k hides the field k.
		/// </summary>
		public double Get_z(double timee,int x,double scaleH,double k)
		{
			double x1 = x/10.0;
			double w = 2*Math.PI/T;
			double height = H/2*Math.Cos(k*x1-w*timee+eps);
			return height;
		}

		public void Newton()
		{
			double twoPi = 6.283185308;
			double xs, n, eb, f, y, x;


			// Deep-water kd, 2πd/L0. Example: d=10, T=8 gives L0≈99.8 m and kd≈0.63.
			double deepWaterKd = twoPi * d / (9.8 * T * T / twoPi);

			// n starts at 10 so each loop runs at least once, stopping when the relative change
			// falls below eb.
			n = 10.0;
			eb =  0.00001;
			x = 0.0;
			// For large deepWaterKd, tanh x is about 1, so x equals deepWaterKd without iterating.
			if (deepWaterKd > 100)
			{
				x = deepWaterKd;
			}
			else if (deepWaterKd < 1)
			{
				xs = Math.Sqrt(d);
				while (Math.Abs(n) > eb)
				{
					f = 0.5 * (Math.Exp(xs) - Math.Exp(-xs));
					y = 0.5 * (Math.Exp(xs) + Math.Exp(-xs)) / f;
					// Newton step for x·tanh x = deepWaterKd, where x is the wave number times the
					// depth.
					x = xs - (xs - deepWaterKd * y) / (1 + deepWaterKd * (y * y - 1));
					n = 1.0 - x / xs;
					xs = x;
				}
			}
			else
			{
				xs = deepWaterKd;
				while (Math.Abs(n) > eb)
				{
					f = 0.5 * (Math.Exp(xs) - Math.Exp(-xs));
					y = 0.5 * (Math.Exp(xs) + Math.Exp(-xs)) / f;
					x = xs - (xs - deepWaterKd * y) / (1 + deepWaterKd * (y * y - 1));
					n = 1.0 - x / xs;
					xs = x;
				}
			}


			// Since x is kd, 2πd/x is the wavelength and C equals L/T.
			L = twoPi * d / x;
			C = twoPi * d / T / x;
			
			// f is reused here as sinh 2kd.
			f = 0.5 * (Math.Exp(2.0 * x) - Math.Exp(-2.0 * x));
			// Cg = C/2·(1 + 2kd/sinh 2kd).
			Cg = C / 2 * (1.0 + 2.0 * x / f);
			k = x / d;
		}
	}

}
