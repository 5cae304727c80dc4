/*
 * Declares an empty Enumerations class for the ds namespace.
 */
using DocumentoDTE.EnvioDTE_v10Lib;
using LiquidTechnologies.Runtime.Net20;




namespace DocumentoDTE.ds
{
	public class Enumerations
	{
	}
}
