/*
 * Loads the "queues" config section and passes each queue setting, in file order, to one
 * QueueMonitor.
 */
using System.Configuration;
using Config;

namespace QueueManager.Service
{
	static class TestRun
	{
		
		public static void Main()
		{

			var queueMonitor = new QueueMonitor();
			var queues = (QueueSection)ConfigurationManager.GetSection("queues");
			
			foreach (QueueSetting setting in queues.Queues)
			{
				queueMonitor.ProcessQueue(setting);
			}
			
		}
		
	}
	
}
