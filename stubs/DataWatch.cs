// Stand-in for the session ActiveX control, which can't be had here: a data watch on its screen.
namespace WSESSIONStub
{
    using System;

    /// <summary>
    /// Raises Found once for each occurrence of its text in what reaches the screen. The last
    /// characters received are kept, so an occurrence split across two writes is found too.
    /// </summary>
    internal class DataWatch : WSESSIONLib.DataWatch
    {
        private readonly string text;
        private string pending = "";

        internal DataWatch(string text)
        {
            this.text = text;
        }

        public event WSESSIONLib.IDataWatchEvents_FoundEventHandler Found;

        internal void Receive(string received)
        {
            // pending is shorter than text, so every occurrence found here holds a new character.
            string stream = pending + received;
            for (int at = stream.IndexOf(text, StringComparison.Ordinal); at >= 0; at = stream.IndexOf(text, at + 1, StringComparison.Ordinal))
            {
                if (Found != null)
                {
                    Found();
                }
            }
            pending = stream.Substring(Math.Max(0, stream.Length - text.Length + 1));
        }
    }
}
