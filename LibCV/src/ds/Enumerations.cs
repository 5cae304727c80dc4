/*
 * Declares Enumerations, an empty class with no members or behaviour.
 */
using LiquidTechnologies.Runtime.Net20;

namespace LibCV.ds
{
	public class Enumerations
	{
	}
}
