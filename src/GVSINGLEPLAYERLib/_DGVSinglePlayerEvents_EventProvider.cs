/*
 * Creates the sink helpers behind the events of GVSinglePlayerClass. The runtime builds one
 * provider over the control object when host code first subscribes to one of those events, since
 * _DGVSinglePlayerEvents_Event names it in its ComEventInterface attribute. Each add finds the
 * control's connection point for _DGVSinglePlayerEvents, creates a sink helper holding the one
 * handler, advises it and keeps the cookie in the sink; each remove unadvises the sink that holds
 * that handler and drops it; Dispose unadvises every sink still advised.
 */
namespace GVSINGLEPLAYERLib {

  /// <summary>
  /// Implements the event interface directly, so each accessor below advises or unadvises a COM
  /// sink instead of combining delegates. Every handler added gets its own sink, and the control
  /// calls each advised sink separately.
  /// </summary>
  internal sealed class _DGVSinglePlayerEvents_EventProvider : _DGVSinglePlayerEvents_Event, System.IDisposable {
    private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
    /// <summary>
    /// Stays null until the first add looks it up. Remove and Dispose use it only when the list
    /// holds a sink, and a sink is only listed after an add has set this field.
    /// </summary>
    private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
    /// <summary>
    /// Holds one entry per successful add, in add order. Adding the same handler twice yields two
    /// sinks, and each remove drops only the earliest match.
    /// </summary>
    private System.Collections.Generic.List<_DGVSinglePlayerEvents_SinkHelper> m_aEventSinkHelpers = new System.Collections.Generic.List<_DGVSinglePlayerEvents_SinkHelper>();

    /// <summary>
    /// The cast throws InvalidCastException when the given object does not implement
    /// IConnectionPointContainer.
    /// </summary>
    public _DGVSinglePlayerEvents_EventProvider(object pointContainer) {
      this.m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)pointContainer;
    }

    /// <summary>
    /// The lock on this serializes adds, removes and Dispose. The sink joins the list only after
    /// Advise returns, so a sink whose Advise throws is never kept.
    /// </summary>
    private void Add(System.Action<_DGVSinglePlayerEvents_SinkHelper> setHandler) {
      lock (this) {
        if (this.m_ConnectionPoint == null) {
          // The IID comes from the Guid attribute on _DGVSinglePlayerEvents, so it always equals
          // that interface's Guid.
          System.Guid iid = typeof(_DGVSinglePlayerEvents).GUID;
          this.m_ConnectionPointContainer.FindConnectionPoint(ref iid, out this.m_ConnectionPoint);
        }
        _DGVSinglePlayerEvents_SinkHelper sink = new _DGVSinglePlayerEvents_SinkHelper();
        // The handler field is filled before Advise, so the sink already holds its delegate when
        // the control is first able to call it.
        setHandler(sink);
        int cookie;
        this.m_ConnectionPoint.Advise(sink, out cookie);
        // The cookie is stored on the sink so that Remove and Dispose can unadvise exactly this
        // sink.
        sink.m_dwCookie = cookie;
        this.m_aEventSinkHelpers.Add(sink);
      }
    }

    private void Remove(System.Func<_DGVSinglePlayerEvents_SinkHelper, System.Delegate> handlerOf, System.Delegate value) {
      lock (this) {
        // handlerOf picks one event's delegate field, and sinks made for other events have that
        // field null, so they never match. A null value matches nothing. For example, handler h
        // added twice to LoginOK gives two sinks, and the first remove finds the one added first.
        int i = this.m_aEventSinkHelpers.FindIndex(sink => value != null && value.Equals(handlerOf(sink)));
        if (i >= 0) {
          // Unadvise runs before RemoveAt, so if it throws, the sink stays listed and advised as
          // far as this list knows.
          this.m_ConnectionPoint.Unadvise(this.m_aEventSinkHelpers[i].m_dwCookie);
          this.m_aEventSinkHelpers.RemoveAt(i);
        }
      }
    }

    public event _DGVSinglePlayerEvents_LoginOKEventHandler LoginOK {
      // The add lambda writes the handler into this event's field on the new sink, and the remove
      // lambda reads that same field to match. Every accessor pair below follows this pattern with
      // its own field.
      add { this.Add(s => s.m_LoginOKDelegate = value); }
      remove { this.Remove(s => s.m_LoginOKDelegate, value); }
    }

    public event _DGVSinglePlayerEvents_LoginFailEventHandler LoginFail {
      add { this.Add(s => s.m_LoginFailDelegate = value); }
      remove { this.Remove(s => s.m_LoginFailDelegate, value); }
    }

    public event _DGVSinglePlayerEvents_SearchEventHandler SearchEvent {
      add { this.Add(s => s.m_SearchDelegate = value); }
      remove { this.Remove(s => s.m_SearchDelegate, value); }
    }

    public event _DGVSinglePlayerEvents_DisconnectEventHandler Disconnect {
      add { this.Add(s => s.m_DisconnectDelegate = value); }
      remove { this.Remove(s => s.m_DisconnectDelegate, value); }
    }

    public event _DGVSinglePlayerEvents_BitmapEventHandler Bitmap {
      add { this.Add(s => s.m_BitmapDelegate = value); }
      remove { this.Remove(s => s.m_BitmapDelegate, value); }
    }

    public event _DGVSinglePlayerEvents_VideoInfoEventHandler VideoInfo {
      add { this.Add(s => s.m_VideoInfoDelegate = value); }
      remove { this.Remove(s => s.m_VideoInfoDelegate, value); }
    }

    public event _DGVSinglePlayerEvents_DownloadEventHandler DownloadEvent {
      add { this.Add(s => s.m_DownloadDelegate = value); }
      remove { this.Remove(s => s.m_DownloadDelegate, value); }
    }

    public event _DGVSinglePlayerEvents_KeyInLoginOKEventHandler KeyInLoginOK {
      add { this.Add(s => s.m_KeyInLoginOKDelegate = value); }
      remove { this.Remove(s => s.m_KeyInLoginOKDelegate, value); }
    }

    public event _DGVSinglePlayerEvents_KeyInLoginCancelEventHandler KeyInLoginCancel {
      add { this.Add(s => s.m_KeyInLoginCancelDelegate = value); }
      remove { this.Remove(s => s.m_KeyInLoginCancelDelegate, value); }
    }

    public event _DGVSinglePlayerEvents_NowTimeEventHandler NowTime {
      add { this.Add(s => s.m_NowTimeDelegate = value); }
      remove { this.Remove(s => s.m_NowTimeDelegate, value); }
    }

    public event _DGVSinglePlayerEvents_DownloadStartEventHandler DownloadStart {
      add { this.Add(s => s.m_DownloadStartDelegate = value); }
      remove { this.Remove(s => s.m_DownloadStartDelegate, value); }
    }

    public event _DGVSinglePlayerEvents_DownloadSingleStartEventHandler DownloadSingleStart {
      add { this.Add(s => s.m_DownloadSingleStartDelegate = value); }
      remove { this.Remove(s => s.m_DownloadSingleStartDelegate, value); }
    }

    public event _DGVSinglePlayerEvents_DownloadSingleEndEventHandler DownloadSingleEnd {
      add { this.Add(s => s.m_DownloadSingleEndDelegate = value); }
      remove { this.Remove(s => s.m_DownloadSingleEndDelegate, value); }
    }

    public event _DGVSinglePlayerEvents_PictureEventHandler Picture {
      add { this.Add(s => s.m_PictureDelegate = value); }
      remove { this.Remove(s => s.m_PictureDelegate, value); }
    }

    public event _DGVSinglePlayerEvents_SearchListEventHandler SearchList {
      add { this.Add(s => s.m_SearchListDelegate = value); }
      remove { this.Remove(s => s.m_SearchListDelegate, value); }
    }

    public event _DGVSinglePlayerEvents_MergingEventHandler Merging {
      add { this.Add(s => s.m_MergingDelegate = value); }
      remove { this.Remove(s => s.m_MergingDelegate, value); }
    }

    public event _DGVSinglePlayerEvents_MergedEventHandler Merged {
      add { this.Add(s => s.m_MergedDelegate = value); }
      remove { this.Remove(s => s.m_MergedDelegate, value); }
    }

    public event _DGVSinglePlayerEvents_EventTimeEventHandler EventTime {
      add { this.Add(s => s.m_EventTimeDelegate = value); }
      remove { this.Remove(s => s.m_EventTimeDelegate, value); }
    }

    public event _DGVSinglePlayerEvents_ResizingWndEventHandler ResizingWnd {
      add { this.Add(s => s.m_ResizingWndDelegate = value); }
      remove { this.Remove(s => s.m_ResizingWndDelegate, value); }
    }

    public event _DGVSinglePlayerEvents_LoginEventHandler LoginEvent {
      add { this.Add(s => s.m_LoginDelegate = value); }
      remove { this.Remove(s => s.m_LoginDelegate, value); }
    }

    public void Dispose() {
      lock (this) {
        // Sinks are unadvised in add order. An Unadvise that throws ends the loop before Clear,
        // which leaves the whole list in place.
        foreach (_DGVSinglePlayerEvents_SinkHelper sink in this.m_aEventSinkHelpers) {
          this.m_ConnectionPoint.Unadvise(sink.m_dwCookie);
        }
        // Clearing empties the list but keeps m_ConnectionPoint, so a later add advises again on
        // the same connection point without looking it up.
        this.m_aEventSinkHelpers.Clear();
      }
    }
  }
}
