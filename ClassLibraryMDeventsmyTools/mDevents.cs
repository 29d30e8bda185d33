using System;
using System.Windows.Forms;

// the members of this class are global
// they will never go out of scope
// use only for communication back to the calling form and to keep track of the global status of the variables in this class

namespace ClassLibraryMDevents.myTools
{
  public class singleton
  {
    /// <summary>
    /// Static fields start null and are shared process-wide, so callers must check for null before
    /// notifying a listener.
    /// </summary>
    public static MainFormMessageInterface messageListener1;
    public static MainFormMessageInterface messageListener2;
  }
  public class MDevent : EventArgs
  {
    public string mdStatus;
    public bool cancel;
    public int i1, i2;
    public double d1, d2;
    public string s1, s2;

    /// <summary>
    /// Only replaces mdStatus; the other fields keep their earlier values.
    /// </summary>
    public void setStatus(string mdStatus)
    {
      this.mdStatus = mdStatus;
    }
  }
}
