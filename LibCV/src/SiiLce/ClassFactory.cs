/*
 * Declares an empty static class with an empty static constructor.
 */
using LiquidTechnologies;
using LiquidTechnologies.Runtime.Net20;
using LibCV.ds;
using LibCV.SiiDte;

namespace LibCV.SiiLce
{
   public static class ClassFactory
   {
      static ClassFactory()
      {
      }
   }
}
