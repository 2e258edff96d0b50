using System;
using System.Linq;
using MathWorks.MATLAB.NET.Arrays;
using Xunit;

/// <summary>
/// The components' M-functions, called through the wrappers as the main window calls them.
/// </summary>
public class ComponentTests
{
  private static MWNumericArray Array(params double[] values)
  {
    return new MWNumericArray(values);
  }

  private static double[] Vector(MWArray array)
  {
    return ((MWNumericArray)array).ToVector();
  }

  // N = 3 chain lengths; [M]0, [Cu(I)]0, [Cu(II)]0, [RX]0; kact0, kdeact0, ki, kact, kdeact, kp, kt; te, tol.
  private static readonly double[] Constants= { 3, 5, 0.1, 0.01, 0.1, 0.5, 1e7, 800, 0.4, 2e7, 1000, 1e7, 100, 1e-6 };

  [Fact]
  public void AtrpAtTimeZeroOnlyActivatesTheInitiator()
  {
    // M, RX, R, CuI, CuII, PX(1..3), P(1..3), D0, D1, D2
    double[] y= { 5, 0.1, 0, 0.1, 0.01, 0, 0, 0, 0, 0, 0, 0, 0, 0 };

    double[] dydt= Vector(new atrpsim.atrpsimc().atrp(Array(0), Array(y), Array(Constants)));

    double activation= 0.5 * 0.1 * 0.1;
    Assert.Equal(new[] { 0, -activation, activation, -activation, activation }, dydt.Take(5).ToArray());
    Assert.All(dydt.Skip(5), rate => Assert.Equal(0, rate));
  }

  [Fact]
  public void AtrpKeepsMonomerUnitsAndHalogenWhileChainsGrowAndDie()
  {
    double[] y= { 4, 0.05, 1e-7, 0.09, 0.02, 0.01, 0.02, 0.015, 1e-8, 2e-8, 3e-8, 0.001, 0.002, 0.005 };

    double[] d= Vector(new atrpsim.atrpsimc().atrp(Array(0), Array(y), Array(Constants)));

    // Monomer units: M + sum n (PX(n) + P(n)) + D1; halogen: RX + sum PX(n) + CuII.
    double units= d[0] + (d[5] + d[8]) + 2 * (d[6] + d[9]) + 3 * (d[7] + d[10]) + d[12];
    Assert.Equal(0, units / d[0], 10);
    Assert.Equal(0, (d[1] + d[5] + d[6] + d[7] + d[4]) / d[1], 10);
    Assert.Equal(-d[3], d[4]);
    // Only P(1) and P(2) propagate: the longest chain does not.
    Assert.Equal(-800 * 1e-7 * 4 - 1000 * 4 * (1e-8 + 2e-8), d[0], 12);
  }

  [Fact]
  public void AtrpWithTooFewInputsRaisesOctavesError()
  {
    Exception error= Assert.ThrowsAny<Exception>(() => new atrpsim.atrpsimc().atrp(Array(0), Array(5, 0.1)));

    Assert.Contains("atrpc", error.Message);
  }

  [Fact]
  public void AtrpiAddsTheAzoInitiatorsRadicalsThroughEveryCallForm()
  {
    // N = 3; [I2]0, [M]0, [Cu(I)]0, [Cu(II)]0, [RX]0; kact0, kdeact0, ki, kact, kdeact, kp, kt, kdc, ktc; te, tol.
    double[] constants= { 3, 0.02, 5, 0, 0.01, 0.1, 0.5, 1e7, 800, 0.4, 2e7, 1000, 1e7, 4e-4, 2e6, 100, 1e-6 };
    // I2, M, RX, R, CuI, CuII, PX(1..3), P(1..3), D0, D1, D2
    double[] y= { 0.02, 5, 0.1, 1e-6, 0, 0.01, 0, 0, 0, 0, 0, 0, 0, 0, 0 };
    atrpsimi.atrpsimic component= new atrpsimi.atrpsimic();

    double[] single= Vector(component.atrpi(Array(0), Array(y), Array(constants)));
    double[] first= Vector(component.atrpi(1, Array(0), Array(y), Array(constants))[0]);
    MWArray[] outputs= null;
    component.atrpi(1, ref outputs, new MWArray[] { Array(0), Array(y), Array(constants) });

    Assert.Equal(single, first);
    Assert.Equal(single, Vector(outputs[0]));
    Assert.Equal(-4e-4 * 0.02, single[0], 15);
    // R: made from I2 twice over, taken by Cu(II), monomer and R itself (ktc).
    Assert.Equal(2 * 4e-4 * 0.02 - 1e7 * 1e-6 * 0.01 - 800 * 1e-6 * 5 - 2e6 * 1e-12, single[3], 15);
    Assert.Equal(800 * 1e-6 * 5, single[9], 15);
    Assert.Throws<Exception>(() => component.atrpsimi());
  }
}
