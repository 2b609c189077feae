/* Stand-in for Windows' kernel32 SetThreadExecutionState (the power manager can't be had here),
   built as libkernel32.so, which Mono loads for "kernel32". It keeps the continuous state it is
   given and answers the previous one, as Windows does. */
#define ES_CONTINUOUS 0x80000000u

static unsigned state = ES_CONTINUOUS;

unsigned SetThreadExecutionState(unsigned flags) {
    unsigned previous = state;
    if (flags & ES_CONTINUOUS) state = flags;
    return previous;
}
