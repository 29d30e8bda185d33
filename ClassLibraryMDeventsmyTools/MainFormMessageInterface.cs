/*
 * Contract for two MDevent callbacks and an argument-less recDone call.
 */
namespace ClassLibraryMDevents.myTools
{
  public interface MainFormMessageInterface
  {
    void ShowMDprogress(object sender, MDevent e);
    void setT1(object sender, MDevent e);
    void recDone();
  }
}
