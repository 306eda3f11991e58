namespace CrmSdk
{
    public sealed partial class ErrorCodes
    {
        #region constructor

        /// <summary>
        /// Private constructor to deny instance creation.
        /// </summary>
        private ErrorCodes()
        {
        }

        #endregion
    }
}
