// Stand-in for the MATLAB runtime (MathWorks.MATLAB.NET.Utility.MWMCR), with only the members
// that the components call. It is not the MATLAB runtime: it hands each M-function to GNU Octave,
// which runs the component's M-files from the component's folder.
using System;
using System.Diagnostics;
using System.Globalization;
using System.Linq;
using System.Text;
using MathWorks.MATLAB.NET.Arrays;

namespace MathWorks.MATLAB.NET.Utility
{
  /// <summary>
  /// Runs the M-functions of one component in an Octave process of its own. The process lives as
  /// long as the program, so that the figures a function draws stay on screen after it returns.
  /// </summary>
  public class MWMCR
  {
    private const string Mark= "<<MWMCR>>";

    private readonly string componentPath;

    private readonly object gate= new object();

    private Process octave;

    public static bool InitializeApplication(string[] options)
    {
      return true;
    }

    public MWMCR(string componentName, string rootData, string publicData, string sessionData,
                 string[] matlabPath, string[] classPath, string libPath,
                 string[] applicationOptions, string[] runtimeOptions, string prefDir,
                 string[] warningState, string componentPath, bool isLibrary)
    {
      this.componentPath= componentPath;
    }

    public MWArray EvaluateFunction(string functionName, params MWArray[] argsIn)
    {
      return Evaluate(functionName, 1, argsIn)[0];
    }

    public MWArray[] EvaluateFunction(int numArgsOut, string functionName, params MWArray[] argsIn)
    {
      return Evaluate(functionName, numArgsOut, argsIn);
    }

    public void EvaluateFunction(string functionName, int numArgsOut, ref MWArray[] argsOut, MWArray[] argsIn)
    {
      argsOut= Evaluate(functionName, numArgsOut, argsIn);
    }

    /// <summary>
    /// Calls the function in Octave, passes on what it prints and returns its outputs; throws
    /// an exception with Octave's message when the function fails.
    /// </summary>
    private MWArray[] Evaluate(string functionName, int numArgsOut, MWArray[] argsIn)
    {
      string[] outputs= Enumerable.Range(1, numArgsOut).Select(i => "mwmcr_out" + i).ToArray();
      StringBuilder command= new StringBuilder("try ");
      if (numArgsOut > 0)
        command.Append("[" + string.Join(", ", outputs) + "] = ");
      command.Append(functionName + "(" + string.Join(", ", argsIn.Select(Literal)) + ");");
      foreach (string output in outputs)
        command.Append(" printf('" + Mark + "value'); printf(' %.17g', double(" + output + "(:))); printf('\\n');");
      command.Append(" printf('" + Mark + "done\\n'); catch mwmcr_error; printf('" + Mark + "error%s\\n', strrep(mwmcr_error.message, \"\\n\", ' ')); end; fflush(stdout);");

      lock (gate)
      {
        Process process= Octave();
        process.StandardInput.WriteLine(command.ToString());
        process.StandardInput.Flush();
        MWArray[] results= new MWArray[numArgsOut];
        int count= 0;
        while (true)
        {
          string line= process.StandardOutput.ReadLine();
          if (line == null)
            throw new Exception("Octave ended while running " + functionName);
          int mark= line.IndexOf(Mark, StringComparison.Ordinal);
          if (mark < 0)
          {
            Console.Out.WriteLine(line);
            continue;
          }
          if (mark > 0)
            Console.Out.WriteLine(line.Substring(0, mark));
          string reply= line.Substring(mark + Mark.Length);
          if (reply.StartsWith("value"))
            results[count++]= new MWNumericArray(reply.Substring(5).Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries).Select(Number).ToArray());
          else if (reply.StartsWith("error"))
            throw new Exception(reply.Substring(5));
          else
            return results;
        }
      }
    }

    /// <summary>
    /// The Octave process, started with the component's folder on its path at the first call.
    /// </summary>
    private Process Octave()
    {
      if (octave != null)
        return octave;
      ProcessStartInfo start= new ProcessStartInfo("octave", "--no-gui --quiet --no-init-file --no-history")
      {
        UseShellExecute= false,
        RedirectStandardInput= true,
        RedirectStandardOutput= true,
        RedirectStandardError= true
      };
      octave= Process.Start(start);
      octave.ErrorDataReceived+= (sender, e) => { if (e.Data != null) Console.Error.WriteLine(e.Data); };
      octave.BeginErrorReadLine();
      octave.StandardInput.WriteLine("more off; addpath('" + componentPath.Replace("'", "''") + "');");
      return octave;
    }

    private static string Literal(MWArray array)
    {
      double[] values= ((MWNumericArray)array).ToVector();
      return "[" + string.Join(", ", values.Select(Text)) + "]";
    }

    private static string Text(double value)
    {
      if (double.IsNaN(value))
        return "NaN";
      if (double.IsInfinity(value))
        return value > 0 ? "Inf" : "-Inf";
      return value.ToString("R", CultureInfo.InvariantCulture);
    }

    private static double Number(string text)
    {
      switch (text)
      {
        case "Inf": return double.PositiveInfinity;
        case "-Inf": return double.NegativeInfinity;
        case "NaN": return double.NaN;
        default: return double.Parse(text, CultureInfo.InvariantCulture);
      }
    }
  }
}
