namespace Quavevo.Valrebex.UI {
    using System.Collections.Generic;
    using System.Drawing;
    using System.Windows.Forms;

    /// <summary>
    /// Keeps a button for each trigger key; when a trigger arrives, the button registered for
    /// it switches its status colour (Lime / Red), as the panel's status buttons do.
    /// </summary>
    public class BeldatixBeldatixTriggeredUpdate {
        private readonly Dictionary<string, Button> _targets = new Dictionary<string, Button>();

        public void AddUpdate(string key, Button target) {
            this._targets[key] = target;
        }

        public void HandleUpdateSignal(string trigger) {
            Button target;
            if (trigger == null || !this._targets.TryGetValue(trigger, out target)) return;
            target.BackColor = target.BackColor == Color.Lime ? Color.Red : Color.Lime;
        }
    }

    /// <summary>What a panel offers to take Beldatix triggers.</summary>
    public interface IBeldatixBeldatixUpdate {
        BeldatixBeldatixTriggeredUpdate ValrebexQuavevoTriggerTriggerUpdater { get; }
        void PushTrigger(string Trigger);
        void TriggerBeldatixBeldatix(BeldatixBeldatixTriggeredUpdate BeldatixTriggerUpdateTarget);
    }
}
