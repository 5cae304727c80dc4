/*
 * Declares an empty static class with an empty static constructor.
 */
using LiquidTechnologies;
using LiquidTechnologies.Runtime.Net20;
using LibCV.ds;

namespace LibCV.SiiDte
{
   public static class ClassFactory
   {
      static ClassFactory()
      {
      }
   }
}
