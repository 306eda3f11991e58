/*
 * Holds shared string constants for one entity's logical name and two of its attribute names.
 */
namespace QueueManager.Helper
{
    public static class AttributeConstants
    {
        public const string RULELOGENTITYNAME = "wic_qrulelogging";
        public const string RULELOGTAGGED = "wic_tagged";
        public const string RULELOGFLAGGED = "wic_flagged";



    }
}
