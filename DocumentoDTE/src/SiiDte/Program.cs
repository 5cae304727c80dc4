/*
 * Declares a stateless static factory whose static constructor does nothing.
 */
using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte
{
    /// <summary>
    /// This is the Class Factory for the schema.
    /// </summary>
	public static class ClassFactory
    {
        /// <summary>
        /// Runs at most once, before ClassFactory is first used; its body is empty.
        /// </summary>
        static ClassFactory()
        {
        }
    }
}
