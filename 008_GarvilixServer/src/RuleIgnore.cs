/*
 * Acts as the catch-all rule. Priority marks every change entry as matched and returns 1, below
 * the 5 and 3 the other rules return, and Action does nothing, so the entry is passed over without
 * any effect.
 */
using System;

namespace Garvilix.Server
{
    public class RuleIgnore : GarvilixRule
    {
        public RuleIgnore(ref ITraceLog _traceLog, HSC hsc, ref IUserSynchronizationContext userCtx, ref ExchangeAppsValidator escAppsValidator) 
            : base(ref _traceLog, hsc, ref userCtx, ref escAppsValidator)
        {
        }

        public override bool EndPoint()
        {
            return true;
        }

        public override int Priority(datasetChangeLog.ChangeLogRow rowChange)
        {
            base.Priority(rowChange);

            // Dieser Eintrag ist immer der Erfuellte
            m_conditionIsTrue = true;
            return 1;
        }

        public override void Action()
        {
        }
    }
}
