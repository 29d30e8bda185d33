/*
 * Declares delegate signatures for callbacks: two pass an MDevent, one passes a ListViewItem, and
 * one takes no arguments.
 */
using System.Windows.Forms;

namespace ClassLibraryMDevents.myTools
{
  // Create the delegates
  public delegate void setT1Handler(object sender, MDevent e);
  public delegate void ShowMDprogressHandler(object sender, MDevent e);
  public delegate void addTrackInfoHandler(object sender, ListViewItem e);
  public delegate void setRecDoneHandler();
}
