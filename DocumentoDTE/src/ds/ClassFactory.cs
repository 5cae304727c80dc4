/*
 * Declares a ds class factory whose static constructor is empty.
 */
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
