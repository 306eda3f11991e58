#pragma warning disable CS1591

namespace Microsoft.Xrm.Sdk
{
	namespace Client
	{
	}
}
#pragma warning restore CS1591
