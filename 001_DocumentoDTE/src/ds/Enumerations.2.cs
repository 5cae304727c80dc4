using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.ds
{
  public class Enumerations
  {
  }
}
