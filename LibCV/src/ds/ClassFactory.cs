/*
 * Declares an empty static class with an empty static constructor.
 */
using LiquidTechnologies;
using LiquidTechnologies.Runtime.Net20;

namespace LibCV.ds
{
   public static class ClassFactory
   {
      static ClassFactory()
      {
      }
   }
}
