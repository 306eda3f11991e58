namespace QueueManager.Helper.Crm.Errors
{
    /// <summary>
    /// Defines a list of custom Error codes and messages (Security)
    /// </summary>
    public sealed partial class ErrorCodes
    {
        /// <summary>
        /// Private constructor so this class cannot be instantiated
        /// </summary>
        private ErrorCodes()
        {
        }
    }
}
