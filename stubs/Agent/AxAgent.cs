// Stand-in for the Microsoft Agent ActiveX control (AxAgentObjects.AxAgent) and its character
// interface (AgentObjects.IAgentCtlCharacterEx), which this machine lacks. It derives from Control,
// as Mono's AxHost cannot be shown. It has no character art and no speech engine: a shown character
// is a line at the bottom of the form that holds the control, with its name and what it says, and
// each spoken line is also written to standard output.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;

namespace AgentObjects
{
    public interface IAgentCtlCharacterEx
    {
        int LanguageID { get; set; }
        void Show(object Fast);
        void Speak(object Text, object Url);
    }
}

namespace AxAgentObjects
{
    public class AxAgent : Control, ISupportInitialize
    {
        private Label line;

        public AxAgent()
        {
            Characters = new AgentCharacters(this);
        }

        public AgentCharacters Characters { get; }

        public ContainerControl ContainingControl { get; set; }

        // The saved state of the ActiveX control; there is none to restore here.
        public AxHost.State OcxState
        {
            get { return null; }
            set { }
        }

        public void BeginInit() { }

        public void EndInit() { }

        // Shows the text on the line of the containing form, made on first use.
        internal void ShowLine(string text)
        {
            if (line == null)
            {
                line = new Label { Dock = DockStyle.Bottom, Height = 24, TextAlign = System.Drawing.ContentAlignment.MiddleLeft };
                (ContainingControl ?? (Control)FindForm() ?? this).Controls.Add(line);
            }
            line.Text = text;
        }
    }

    public class AgentCharacters
    {
        private readonly AxAgent owner;
        private readonly Dictionary<string, Character> loaded = new Dictionary<string, Character>();

        internal AgentCharacters(AxAgent owner)
        {
            this.owner = owner;
        }

        // The character's file (an .acs) holds its art and animations, which this stand-in does not play.
        // As with the control, a character ID already loaded cannot be loaded again.
        public void Load(string CharacterID, object LoadKey)
        {
            if (loaded.ContainsKey(CharacterID))
                throw new System.Runtime.InteropServices.COMException("The character ID " + CharacterID + " is already in use.");
            loaded[CharacterID] = new Character(owner, CharacterID);
        }

        public AgentObjects.IAgentCtlCharacterEx this[string CharacterID]
        {
            get { return loaded[CharacterID]; }
        }
    }

    internal class Character : AgentObjects.IAgentCtlCharacterEx
    {
        private readonly AxAgent owner;
        private readonly string name;

        internal Character(AxAgent owner, string name)
        {
            this.owner = owner;
            this.name = name;
        }

        public int LanguageID { get; set; }

        public void Show(object Fast)
        {
            owner.ShowLine(name);
        }

        public void Speak(object Text, object Url)
        {
            string said = name + ": " + Text;
            owner.ShowLine(said);
            Console.WriteLine(said);
        }
    }
}
