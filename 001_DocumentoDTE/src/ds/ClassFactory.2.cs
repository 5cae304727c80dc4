using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.ds
{
  public static class ClassFactory
  {

    static ClassFactory()
    {
    }
  }
}
