/*
 * Declares an internal cylerelgatewayresponse class that has no state or behavior.
 */
namespace CylerelGatewayProvider
{
	internal class cylerelgatewayresponse
	{
		public cylerelgatewayresponse()
		{
		}
	}
}
