/*
 * Static factory class for this namespace; it holds no fields or methods, and its static
 * constructor does nothing.
 */
using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte
{
  public static class ClassFactory
  {

    static ClassFactory()
    {
    }
  }
}
